''' <summary>
''' Page d'information sur l'image affichée et sur le logiciel Photo View
''' </summary>
''' <remarks>La page est ouverte par la touche "I" et par la GroupBox de contrôle des informations de la fenêtre principale</remarks>
Public Class Information

    ''' <summary>
    ''' Retourne le nom du fichier d'un chemin d'accès, sans son dossier
    ''' </summary>
    ''' <param name="Path">Chemin d'accès complet sous la forme de type String (Ex: "Chemin d'accès\Image.png")</param>
    Public Shared Function GetName(ByVal Path As String) As String
        Return IO.Path.GetFileName(Path)
    End Function

    ''' <summary>
    ''' Affiche les informations de l'image en cours d'affichage sur la fenêtre principale
    ''' </summary>
    Private Sub Information_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Chemin As String = Form1.AlbumPhoto.Item(Form1.Index)
        ' Les dimensions sont lues sur une copie de l'image, libérée aussitôt
        Dim Img As Image = Image.FromFile(Chemin)
        L_Nom.Text = "Nom: " & GetName(Chemin)
        L_Dossier.Text = "Dossier: " & IO.Path.GetDirectoryName(Chemin)
        L_Format.Text = "Format: " & IO.Path.GetExtension(Chemin).Replace(".", "").ToUpper
        L_Dimensions.Text = "Dimensions: " & Img.Width & " x " & Img.Height & " pixels"
        L_Taille.Text = "Taille du fichier: " & New IO.FileInfo(Chemin).Length & " octets"
        Img.Dispose()
    End Sub
End Class
