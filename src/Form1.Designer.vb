<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.P_Menu = New System.Windows.Forms.Panel
        Me.P_RotateRight = New System.Windows.Forms.Panel
        Me.P_RotateLeft = New System.Windows.Forms.Panel
        Me.P_Controle = New System.Windows.Forms.Panel
        Me.P_Minimise = New System.Windows.Forms.Panel
        Me.P_Maximise = New System.Windows.Forms.Panel
        Me.P_Quitter = New System.Windows.Forms.Panel
        Me.P_Suppr = New System.Windows.Forms.Panel
        Me.P_Optimise = New System.Windows.Forms.Panel
        Me.P_Information = New System.Windows.Forms.Panel
        Me.P_FondEcran = New System.Windows.Forms.Panel
        Me.P_Diapo = New System.Windows.Forms.Panel
        Me.L_NomImage = New System.Windows.Forms.Label
        Me.BW_Menu = New System.ComponentModel.BackgroundWorker
        Me.PB_NbImages = New System.Windows.Forms.ProgressBar
        Me.BW_CenterScreen = New System.ComponentModel.BackgroundWorker
        Me.P_Menu.SuspendLayout()
        Me.P_Controle.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Menu
        '
        Me.P_Menu.BackColor = System.Drawing.Color.White
        Me.P_Menu.BackgroundImage = My.Resources.Resources.Barre4
        Me.P_Menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Menu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Menu.Controls.Add(Me.P_RotateRight)
        Me.P_Menu.Controls.Add(Me.P_RotateLeft)
        Me.P_Menu.Controls.Add(Me.P_Controle)
        Me.P_Menu.Controls.Add(Me.P_Suppr)
        Me.P_Menu.Controls.Add(Me.P_Optimise)
        Me.P_Menu.Controls.Add(Me.P_Information)
        Me.P_Menu.Controls.Add(Me.P_FondEcran)
        Me.P_Menu.Controls.Add(Me.P_Diapo)
        Me.P_Menu.Controls.Add(Me.L_NomImage)
        Me.P_Menu.Location = New System.Drawing.Point(-1, -1)
        Me.P_Menu.Name = "P_Menu"
        Me.P_Menu.Size = New System.Drawing.Size(655, 33)
        Me.P_Menu.TabIndex = 0
        '
        'P_RotateRight
        '
        Me.P_RotateRight.AccessibleDescription = ""
        Me.P_RotateRight.BackColor = System.Drawing.Color.Transparent
        Me.P_RotateRight.BackgroundImage = My.Resources.Resources.redo2
        Me.P_RotateRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_RotateRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_RotateRight.Location = New System.Drawing.Point(153, 5)
        Me.P_RotateRight.Name = "P_RotateRight"
        Me.P_RotateRight.Size = New System.Drawing.Size(27, 21)
        Me.P_RotateRight.TabIndex = 11
        '
        'P_RotateLeft
        '
        Me.P_RotateLeft.AccessibleDescription = ""
        Me.P_RotateLeft.BackColor = System.Drawing.Color.Transparent
        Me.P_RotateLeft.BackgroundImage = My.Resources.Resources.undo2
        Me.P_RotateLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_RotateLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_RotateLeft.Location = New System.Drawing.Point(124, 5)
        Me.P_RotateLeft.Name = "P_RotateLeft"
        Me.P_RotateLeft.Size = New System.Drawing.Size(27, 21)
        Me.P_RotateLeft.TabIndex = 10
        '
        'P_Controle
        '
        Me.P_Controle.AccessibleDescription = ""
        Me.P_Controle.BackColor = System.Drawing.Color.Transparent
        Me.P_Controle.BackgroundImage = My.Resources.Resources.Controle
        Me.P_Controle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Controle.Controls.Add(Me.P_Minimise)
        Me.P_Controle.Controls.Add(Me.P_Maximise)
        Me.P_Controle.Controls.Add(Me.P_Quitter)
        Me.P_Controle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Controle.Location = New System.Drawing.Point(550, -1)
        Me.P_Controle.Name = "P_Controle"
        Me.P_Controle.Size = New System.Drawing.Size(104, 21)
        Me.P_Controle.TabIndex = 8
        '
        'P_Minimise
        '
        Me.P_Minimise.AccessibleDescription = ""
        Me.P_Minimise.BackColor = System.Drawing.Color.Transparent
        Me.P_Minimise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Minimise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Minimise.Location = New System.Drawing.Point(1, 1)
        Me.P_Minimise.Name = "P_Minimise"
        Me.P_Minimise.Size = New System.Drawing.Size(27, 19)
        Me.P_Minimise.TabIndex = 7
        '
        'P_Maximise
        '
        Me.P_Maximise.AccessibleDescription = ""
        Me.P_Maximise.BackColor = System.Drawing.Color.Transparent
        Me.P_Maximise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Maximise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Maximise.Location = New System.Drawing.Point(29, 0)
        Me.P_Maximise.Name = "P_Maximise"
        Me.P_Maximise.Size = New System.Drawing.Size(26, 20)
        Me.P_Maximise.TabIndex = 6
        '
        'P_Quitter
        '
        Me.P_Quitter.AccessibleDescription = ""
        Me.P_Quitter.BackColor = System.Drawing.Color.Transparent
        Me.P_Quitter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Quitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Quitter.Location = New System.Drawing.Point(56, 1)
        Me.P_Quitter.Name = "P_Quitter"
        Me.P_Quitter.Size = New System.Drawing.Size(47, 19)
        Me.P_Quitter.TabIndex = 2
        '
        'P_Suppr
        '
        Me.P_Suppr.AccessibleDescription = ""
        Me.P_Suppr.BackColor = System.Drawing.Color.Transparent
        Me.P_Suppr.BackgroundImage = My.Resources.Resources.close2
        Me.P_Suppr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Suppr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Suppr.Location = New System.Drawing.Point(182, 5)
        Me.P_Suppr.Name = "P_Suppr"
        Me.P_Suppr.Size = New System.Drawing.Size(27, 21)
        Me.P_Suppr.TabIndex = 9
        '
        'P_Optimise
        '
        Me.P_Optimise.AccessibleDescription = ""
        Me.P_Optimise.BackColor = System.Drawing.Color.Transparent
        Me.P_Optimise.BackgroundImage = My.Resources.Resources.move1
        Me.P_Optimise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Optimise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Optimise.Location = New System.Drawing.Point(95, 5)
        Me.P_Optimise.Name = "P_Optimise"
        Me.P_Optimise.Size = New System.Drawing.Size(27, 21)
        Me.P_Optimise.TabIndex = 8
        '
        'P_Information
        '
        Me.P_Information.AccessibleDescription = ""
        Me.P_Information.BackColor = System.Drawing.Color.Transparent
        Me.P_Information.BackgroundImage = My.Resources.Resources.info2
        Me.P_Information.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Information.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Information.Location = New System.Drawing.Point(8, 5)
        Me.P_Information.Name = "P_Information"
        Me.P_Information.Size = New System.Drawing.Size(27, 21)
        Me.P_Information.TabIndex = 5
        '
        'P_FondEcran
        '
        Me.P_FondEcran.AccessibleDescription = ""
        Me.P_FondEcran.BackColor = System.Drawing.Color.Transparent
        Me.P_FondEcran.BackgroundImage = My.Resources.Resources.window2
        Me.P_FondEcran.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_FondEcran.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_FondEcran.Location = New System.Drawing.Point(37, 5)
        Me.P_FondEcran.Name = "P_FondEcran"
        Me.P_FondEcran.Size = New System.Drawing.Size(27, 21)
        Me.P_FondEcran.TabIndex = 4
        '
        'P_Diapo
        '
        Me.P_Diapo.AccessibleDescription = ""
        Me.P_Diapo.BackColor = System.Drawing.Color.Transparent
        Me.P_Diapo.BackgroundImage = My.Resources.Resources.play2
        Me.P_Diapo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Diapo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Diapo.Location = New System.Drawing.Point(66, 5)
        Me.P_Diapo.Name = "P_Diapo"
        Me.P_Diapo.Size = New System.Drawing.Size(27, 21)
        Me.P_Diapo.TabIndex = 5
        '
        'L_NomImage
        '
        Me.L_NomImage.BackColor = System.Drawing.Color.Transparent
        Me.L_NomImage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.L_NomImage.Location = New System.Drawing.Point(223, 0)
        Me.L_NomImage.Name = "L_NomImage"
        Me.L_NomImage.Size = New System.Drawing.Size(258, 29)
        Me.L_NomImage.TabIndex = 5
        Me.L_NomImage.Text = "Aucune image"
        Me.L_NomImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_NbImages
        '
        Me.PB_NbImages.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB_NbImages.Location = New System.Drawing.Point(0, 424)
        Me.PB_NbImages.Maximum = 1
        Me.PB_NbImages.Name = "PB_NbImages"
        Me.PB_NbImages.Size = New System.Drawing.Size(744, 4)
        Me.PB_NbImages.TabIndex = 1
        '
        'BW_CenterScreen
        '
        Me.BW_CenterScreen.WorkerSupportsCancellation = True
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Picture_Preview
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(744, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.PB_NbImages)
        Me.Controls.Add(Me.P_Menu)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.P_Menu.ResumeLayout(False)
        Me.P_Controle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_Menu As System.Windows.Forms.Panel
    Friend WithEvents BW_Menu As System.ComponentModel.BackgroundWorker
    Friend WithEvents P_Quitter As System.Windows.Forms.Panel
    Friend WithEvents P_FondEcran As System.Windows.Forms.Panel
    Friend WithEvents PB_NbImages As System.Windows.Forms.ProgressBar
    Friend WithEvents L_NomImage As System.Windows.Forms.Label
    Friend WithEvents BW_CenterScreen As System.ComponentModel.BackgroundWorker
    Friend WithEvents P_Information As System.Windows.Forms.Panel
    Friend WithEvents P_Minimise As System.Windows.Forms.Panel
    Friend WithEvents P_Maximise As System.Windows.Forms.Panel
    Friend WithEvents P_Optimise As System.Windows.Forms.Panel
    Friend WithEvents P_Controle As System.Windows.Forms.Panel
    Friend WithEvents P_Suppr As System.Windows.Forms.Panel
    Friend WithEvents P_Diapo As System.Windows.Forms.Panel
    Friend WithEvents P_RotateRight As System.Windows.Forms.Panel
    Friend WithEvents P_RotateLeft As System.Windows.Forms.Panel

End Class
