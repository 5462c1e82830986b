<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Information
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
        Me.L_Nom = New System.Windows.Forms.Label
        Me.L_Dossier = New System.Windows.Forms.Label
        Me.L_Format = New System.Windows.Forms.Label
        Me.L_Dimensions = New System.Windows.Forms.Label
        Me.L_Taille = New System.Windows.Forms.Label
        Me.L_PhotoView = New System.Windows.Forms.Label
        Me.Bt_Fermer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_Nom
        '
        Me.L_Nom.AutoEllipsis = True
        Me.L_Nom.Location = New System.Drawing.Point(12, 12)
        Me.L_Nom.Name = "L_Nom"
        Me.L_Nom.Size = New System.Drawing.Size(360, 18)
        Me.L_Nom.TabIndex = 0
        '
        'L_Dossier
        '
        Me.L_Dossier.AutoEllipsis = True
        Me.L_Dossier.Location = New System.Drawing.Point(12, 34)
        Me.L_Dossier.Name = "L_Dossier"
        Me.L_Dossier.Size = New System.Drawing.Size(360, 18)
        Me.L_Dossier.TabIndex = 1
        '
        'L_Format
        '
        Me.L_Format.Location = New System.Drawing.Point(12, 56)
        Me.L_Format.Name = "L_Format"
        Me.L_Format.Size = New System.Drawing.Size(360, 18)
        Me.L_Format.TabIndex = 2
        '
        'L_Dimensions
        '
        Me.L_Dimensions.Location = New System.Drawing.Point(12, 78)
        Me.L_Dimensions.Name = "L_Dimensions"
        Me.L_Dimensions.Size = New System.Drawing.Size(360, 18)
        Me.L_Dimensions.TabIndex = 3
        '
        'L_Taille
        '
        Me.L_Taille.Location = New System.Drawing.Point(12, 100)
        Me.L_Taille.Name = "L_Taille"
        Me.L_Taille.Size = New System.Drawing.Size(360, 18)
        Me.L_Taille.TabIndex = 4
        '
        'L_PhotoView
        '
        Me.L_PhotoView.Location = New System.Drawing.Point(12, 130)
        Me.L_PhotoView.Name = "L_PhotoView"
        Me.L_PhotoView.Size = New System.Drawing.Size(360, 32)
        Me.L_PhotoView.TabIndex = 5
        Me.L_PhotoView.Text = "Photo View version 2.1, créé par Jean Exemple." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Retrouvez d'autres logiciels gratuit sur: http://logiciels.example"
        '
        'Bt_Fermer
        '
        Me.Bt_Fermer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Bt_Fermer.Location = New System.Drawing.Point(297, 170)
        Me.Bt_Fermer.Name = "Bt_Fermer"
        Me.Bt_Fermer.Size = New System.Drawing.Size(75, 23)
        Me.Bt_Fermer.TabIndex = 6
        Me.Bt_Fermer.Text = "Fermer"
        Me.Bt_Fermer.UseVisualStyleBackColor = True
        '
        'Information
        '
        Me.AcceptButton = Me.Bt_Fermer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 205)
        Me.Controls.Add(Me.Bt_Fermer)
        Me.Controls.Add(Me.L_PhotoView)
        Me.Controls.Add(Me.L_Taille)
        Me.Controls.Add(Me.L_Dimensions)
        Me.Controls.Add(Me.L_Format)
        Me.Controls.Add(Me.L_Dossier)
        Me.Controls.Add(Me.L_Nom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Information"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informations"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_Nom As System.Windows.Forms.Label
    Friend WithEvents L_Dossier As System.Windows.Forms.Label
    Friend WithEvents L_Format As System.Windows.Forms.Label
    Friend WithEvents L_Dimensions As System.Windows.Forms.Label
    Friend WithEvents L_Taille As System.Windows.Forms.Label
    Friend WithEvents L_PhotoView As System.Windows.Forms.Label
    Friend WithEvents Bt_Fermer As System.Windows.Forms.Button
End Class
