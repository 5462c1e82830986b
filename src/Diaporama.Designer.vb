<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diaporama
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Diaporama))
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.P_Play = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.CB_TypeDiaporama = New System.Windows.Forms.ComboBox
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.P_Couleur = New System.Windows.Forms.Panel
        Me.Bt_Couleur = New System.Windows.Forms.Button
        Me.NUD_DureeTransition = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.CB_TypeTransition = New System.Windows.Forms.ComboBox
        Me.CB_TypeLecture = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.CB_TypeDemarrage = New System.Windows.Forms.ComboBox
        Me.Timer_Logo = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Diaporama = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.P_Suppr = New System.Windows.Forms.Panel
        Me.P_Info = New System.Windows.Forms.Panel
        Me.Panel9.SuspendLayout()
        CType(Me.NUD_DureeTransition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImage = My.Resources.Resources._134
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel9.Controls.Add(Me.P_Info)
        Me.Panel9.Controls.Add(Me.P_Play)
        Me.Panel9.Location = New System.Drawing.Point(61, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(215, 222)
        Me.Panel9.TabIndex = 25
        '
        'P_Play
        '
        Me.P_Play.BackgroundImage = My.Resources.Resources._120
        Me.P_Play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Play.Location = New System.Drawing.Point(64, 67)
        Me.P_Play.Name = "P_Play"
        Me.P_Play.Size = New System.Drawing.Size(53, 53)
        Me.P_Play.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel8.Location = New System.Drawing.Point(11, 319)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(17, 16)
        Me.Panel8.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(25, 320)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Type de transition:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel7.Location = New System.Drawing.Point(11, 344)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(17, 16)
        Me.Panel7.TabIndex = 40
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(25, 345)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Durée de transition:"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Location = New System.Drawing.Point(11, 268)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(17, 16)
        Me.Panel6.TabIndex = 37
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(25, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Couleur du fond:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel5.Location = New System.Drawing.Point(11, 242)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(17, 16)
        Me.Panel5.TabIndex = 34
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(25, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Type de diaporama:"
        '
        'CB_TypeDiaporama
        '
        Me.CB_TypeDiaporama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_TypeDiaporama.FormattingEnabled = True
        Me.CB_TypeDiaporama.Items.AddRange(New Object() {"Plein écran", "Normal"})
        Me.CB_TypeDiaporama.Location = New System.Drawing.Point(126, 240)
        Me.CB_TypeDiaporama.Name = "CB_TypeDiaporama"
        Me.CB_TypeDiaporama.Size = New System.Drawing.Size(168, 21)
        Me.CB_TypeDiaporama.TabIndex = 41
        '
        'ColorDialog
        '
        Me.ColorDialog.FullOpen = True
        '
        'P_Couleur
        '
        Me.P_Couleur.BackColor = System.Drawing.Color.Black
        Me.P_Couleur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Couleur.Location = New System.Drawing.Point(126, 271)
        Me.P_Couleur.Name = "P_Couleur"
        Me.P_Couleur.Size = New System.Drawing.Size(17, 14)
        Me.P_Couleur.TabIndex = 42
        '
        'Bt_Couleur
        '
        Me.Bt_Couleur.Image = My.Resources.Resources.Indicator
        Me.Bt_Couleur.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Couleur.Location = New System.Drawing.Point(147, 265)
        Me.Bt_Couleur.Name = "Bt_Couleur"
        Me.Bt_Couleur.Size = New System.Drawing.Size(147, 23)
        Me.Bt_Couleur.TabIndex = 43
        Me.Bt_Couleur.Text = "    Changer la couleur..."
        Me.Bt_Couleur.UseVisualStyleBackColor = True
        '
        'NUD_DureeTransition
        '
        Me.NUD_DureeTransition.Location = New System.Drawing.Point(126, 343)
        Me.NUD_DureeTransition.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_DureeTransition.Name = "NUD_DureeTransition"
        Me.NUD_DureeTransition.Size = New System.Drawing.Size(46, 20)
        Me.NUD_DureeTransition.TabIndex = 44
        Me.NUD_DureeTransition.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(172, 345)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "seconde(s)"
        '
        'CB_TypeTransition
        '
        Me.CB_TypeTransition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_TypeTransition.FormattingEnabled = True
        Me.CB_TypeTransition.Items.AddRange(New Object() {"Fondu", "Aucune"})
        Me.CB_TypeTransition.Location = New System.Drawing.Point(125, 317)
        Me.CB_TypeTransition.Name = "CB_TypeTransition"
        Me.CB_TypeTransition.Size = New System.Drawing.Size(168, 21)
        Me.CB_TypeTransition.TabIndex = 46
        '
        'CB_TypeLecture
        '
        Me.CB_TypeLecture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_TypeLecture.FormattingEnabled = True
        Me.CB_TypeLecture.Items.AddRange(New Object() {"Normale", "En boucle", "Aléatoire"})
        Me.CB_TypeLecture.Location = New System.Drawing.Point(125, 393)
        Me.CB_TypeLecture.Name = "CB_TypeLecture"
        Me.CB_TypeLecture.Size = New System.Drawing.Size(168, 21)
        Me.CB_TypeLecture.TabIndex = 52
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(11, 395)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(17, 16)
        Me.Panel1.TabIndex = 48
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(25, 396)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Type de lecture:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(11, 421)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(17, 16)
        Me.Panel2.TabIndex = 50
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(25, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Type de démarrage:"
        '
        'CB_TypeDemarrage
        '
        Me.CB_TypeDemarrage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_TypeDemarrage.FormattingEnabled = True
        Me.CB_TypeDemarrage.Items.AddRange(New Object() {"A la photo actuelle", "Au début de l'album"})
        Me.CB_TypeDemarrage.Location = New System.Drawing.Point(125, 419)
        Me.CB_TypeDemarrage.Name = "CB_TypeDemarrage"
        Me.CB_TypeDemarrage.Size = New System.Drawing.Size(168, 21)
        Me.CB_TypeDemarrage.TabIndex = 53
        '
        'Timer_Logo
        '
        Me.Timer_Logo.Interval = 1000
        '
        'Timer_Diaporama
        '
        Me.Timer_Diaporama.Interval = 1000
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(25, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(271, 13)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "____________________________________________"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(25, 366)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(271, 13)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "____________________________________________"
        '
        'ToolTip
        '
        Me.ToolTip.AutomaticDelay = 50
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip.ToolTipTitle = "Information"
        '
        'P_Suppr
        '
        Me.P_Suppr.AccessibleDescription = ""
        Me.P_Suppr.BackColor = System.Drawing.Color.Transparent
        Me.P_Suppr.BackgroundImage = My.Resources.Resources.close2
        Me.P_Suppr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Suppr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Suppr.Location = New System.Drawing.Point(280, 2)
        Me.P_Suppr.Name = "P_Suppr"
        Me.P_Suppr.Size = New System.Drawing.Size(27, 21)
        Me.P_Suppr.TabIndex = 56
        '
        'P_Info
        '
        Me.P_Info.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Info.Location = New System.Drawing.Point(122, 60)
        Me.P_Info.Name = "P_Info"
        Me.P_Info.Size = New System.Drawing.Size(12, 17)
        Me.P_Info.TabIndex = 1
        '
        'Diaporama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Barre4
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(308, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_Suppr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_TypeDemarrage)
        Me.Controls.Add(Me.CB_TypeLecture)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_TypeTransition)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NUD_DureeTransition)
        Me.Controls.Add(Me.Bt_Couleur)
        Me.Controls.Add(Me.P_Couleur)
        Me.Controls.Add(Me.CB_TypeDiaporama)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel9)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Diaporama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel9.ResumeLayout(False)
        CType(Me.NUD_DureeTransition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB_TypeDiaporama As System.Windows.Forms.ComboBox
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents P_Couleur As System.Windows.Forms.Panel
    Friend WithEvents Bt_Couleur As System.Windows.Forms.Button
    Friend WithEvents NUD_DureeTransition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_TypeTransition As System.Windows.Forms.ComboBox
    Friend WithEvents CB_TypeLecture As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_TypeDemarrage As System.Windows.Forms.ComboBox
    Friend WithEvents P_Play As System.Windows.Forms.Panel
    Friend WithEvents Timer_Logo As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Timer_Diaporama As System.Windows.Forms.Timer
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents P_Suppr As System.Windows.Forms.Panel
    Friend WithEvents P_Info As System.Windows.Forms.Panel
End Class
