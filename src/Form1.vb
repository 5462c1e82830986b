Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO

''' <summary>
''' Form1 est la fenêtre principale du logiciel Photo View
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Dll de l'Api Systeme de Windows
    ''' </summary>
    ''' <remarks>Utiliser pour changer le fond d'écran</remarks>
    Public Declare Function SystemParametersInfoA Lib "user32" (ByVal uAction As Long, ByVal uParam As Long, ByVal lpvParam As String, ByVal fuWinIni As Long) As Long

    ''' <summary>
    ''' Variable temporaire sauvegardant le texte d'une étiquette donnée
    ''' </summary>
    ''' <remarks>La variable ne sert qu'à la réinitialisation du texte après MouseLeave</remarks> 
    Dim LabelSauv As String

    ''' <summary>
    ''' Variable temporaire sauvegardant la position absolue sur l'axe des X de la fenêtre principale
    ''' </summary>
    ''' <remarks>La variable est mise à jour avec la procedure "Calcul_CenterScreen" </remarks> 
    Dim X As Integer

    ''' <summary>
    ''' Variable temporaire sauvegardant la position absolue sur l'axe des Y de la fenêtre principale
    ''' </summary>
    ''' <remarks>La variable est mise à jour avec la procedure "Calcul_CenterScreen" </remarks> 
    Dim Y As Integer

    ''' <summary>
    ''' Variable temporaire sauvegardant la position de centrage sur l'axe des X de la fenêtre principale
    ''' </summary>
    ''' <remarks>La variable est mise à jour avec la procedure "Calcul_CenterScreen" </remarks> 
    Dim XCentre As Integer

    ''' <summary>
    ''' Variable temporaire sauvegardant la position de centrage sur l'axe des Y de la fenêtre principale
    ''' </summary>
    ''' <remarks>La variable est mise à jour avec la procedure "Calcul_CenterScreen" </remarks> 
    Dim YCentre As Integer

    ''' <summary>
    ''' Variable temporaire sauvegardant le pas de déplacement de la fenêtre sur l'axe des X
    ''' </summary>
    ''' <remarks>La variable est mise à jour avec la procedure "Calcul_CenterScreen" </remarks> 
    Dim PasX As Integer

    ''' <summary>
    ''' Variable temporaire sauvegardant le pas de déplacement de la fenêtre sur l'axe des Y
    ''' </summary>
    ''' <remarks>La variable est mise à jour avec la procedure "Calcul_CenterScreen" </remarks> 
    Dim PasY As Integer

    ''' <summary>
    ''' Veillez à ne plus déplacer le formulaire principal au centre de l'écran s'il a été déplacé manuellement par l'utilisateur
    ''' </summary>
    ''' <remarks>Variable manipulé par diverses procedures</remarks> 
    Dim Autorise_CenterScreen As Boolean = True

    ''' <summary>
    ''' Collection contenant la liste des images en cours d'affichage
    ''' </summary>
    ''' <remarks>La collection contient le chemtin d'accès complet sous forme de type String (Ex: Picture_Preview.png, "Chemin d'accès" + "\Picture_Preview.png") </remarks>
    Public AlbumPhoto As New ArrayList

    ''' <summary>
    ''' Variable qui contient les extensions acceptées dans Photo View
    ''' </summary>
    ''' <remarks>Si vous désirez ajouter d'autres formats de fichiers, veuillez le définir dans cette variable</remarks>
    Dim FormatPhotoOK As String = "PNG JPEG JPG GIF BMP TIF ICO"

    ''' <summary>
    ''' Variable contenant le chemin d'acces du dossier à afficher en diaporama
    ''' </summary>
    ''' <remarks>Variable utilisée par la fonction de diaporama de Photo View</remarks>
    Dim PathDossier As String

    ''' <summary>
    ''' Variable contenant l'index courant de la collection AlbumPhoto sous la forme de type Integer  
    ''' </summary>
    ''' <remarks>L'index courant permet de savoir quelle est l'image affichée par passer d'une image à une autre dans la liste</remarks>
    Public Index As Integer = 0

    ''' <summary>
    ''' Variable contenant la largeur de l'écran utilisable
    ''' </summary>
    ''' <remarks>La taille utilisable prend en compte la barre des tâches, donc en cas de changement, il n'est pas nécessaire de modifier le code</remarks>
    Dim ScreenWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width

    ''' <summary>
    ''' Variable contenant le hauteur de l'écran utilisable
    ''' </summary>
    ''' <remarks>La taille utilisable prend en compte la barre des tâches, donc en cas de changement, il n'est pas nécessaire de modifier le code</remarks>
    Dim ScreenHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height

    ''' <summary>
    ''' Variable pouvant être manipuler pour ajuster la vitesse de centrage automatique à l'écran de la fenêtre principale
    ''' </summary>
    ''' <remarks>Ajustez cette valeur pour une vitesse plus ou moins rapide</remarks>
    Dim Vitesse As Integer = 5

    ''' <summary>
    ''' Variable qui vérifie si une procédure de retournement d'image est en cours, de telle sorte à ce qu'aucune autre procedure de retournement n'interfere
    ''' </summary>
    ''' <remarks>Variable mise à jour par la procedure TourneImage</remarks>
    Dim RetournementEnCours As Boolean

    ''' <summary>
    ''' Variable contenant le chemin d'accès de la corbeille de Photo View
    ''' </summary>
    ''' <remarks>Variable utilisée lors du deplacement des images vers la corbeille de Photo View</remarks>
    Dim Corbeille As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & IO.Path.DirectorySeparatorChar & "Corbeille Photo View"

    ''' <summary>
    ''' Procedure qui lance l'API de Windows pour changer le fond d'écran
    ''' </summary>
    ''' <param name="ImagePath">Chemin d'accès complet sous la forme de type String vers l'image (Ex: "Chemin d'accès\Image.png")</param>
    ''' <remarks>
    ''' La valeur 20 représente la commande SPI_SETDESKWALLPAPER de l'API de Windows. Cette commande est lancée via la fonction stockée dans la 
    ''' dll de l'API Systeme de Windows.
    ''' </remarks>
    Sub ChangeFondEcran(ByVal ImagePath As String)
        ' The flag value 3 combines writing the change to the user profile and broadcasting the
        ' setting change. uParam is not used by this action.
        SystemParametersInfoA(20, 0, ImagePath, 3)
    End Sub

    ''' <summary>
    ''' Sous-procedure permettant de Calculer le Centre de l'écran et le pas de déplacement de la fenêtre principale jusqu'à ce point
    ''' </summary>
    ''' <remarks>
    ''' La procedure est utilisé par les procedures: 
    ''' -AfficherImage
    ''' -<see cref="ResizeWindows">ResizeWindows</see>
    ''' -<see cref="Form1_Load">Form1_Load</see>
    ''' -<see cref="P_Maximise_Click">P_Maximise_Click</see>
    ''' -<see cref="Form1_ResizeEnd">Form1_ResizeEnd</see>
    ''' -<see cref="P_Suppr_Click">P_Suppr_Click</see>
    ''' -<see cref="Form1_KeyDown">Form1_KeyDown</see>
    ''' </remarks>
    Public Sub Calcul_CenterScreen()
        ' This is the centre of the usable area minus half the window. With a 1920 x 1040 work
        ' area and an 800 x 600 window, XCentre = 960 - 400 = 560 and YCentre = 520 - 300 = 220.
        ' CInt rounds a .5 to the nearest even number, so a width of 801 gives 559.5, which
        ' becomes 560.
        XCentre = CInt((ScreenWidth / 2) - (Me.Width / 2))
        YCentre = CInt(((ScreenHeight) / 2) - (Me.Height / 2))

        ' X and Y are signed offsets from the centred position. A positive value means right of or
        ' below the centre, so the step is negative.
        X = Me.Left - XCentre
        Y = Me.Top - YCentre

        If X > 0 Then
            PasX = -Vitesse
        ElseIf X < 0 Then
            PasX = Vitesse
        ElseIf X = 0 Then
            ' On an axis that is already centred, PasX keeps its previous value. The worker does
            ' not step when Left lies within XCentre to XCentre + Vitesse, so that value is not
            ' used.
            Me.Left = XCentre
        End If

        If Y > 0 Then
            PasY = -Vitesse
        ElseIf Y < 0 Then
            PasY = Vitesse
        ElseIf Y = 0 Then
            Me.Top = YCentre
        End If
    End Sub

    ''' <summary>
    ''' L'evènement "Resize" de la fenêtre principale permet d'ajuster automatiquement ses composants de contrôls
    ''' </summary>
    ''' <remarks>Par exemple, les composants sont redimensionnés par rapport à la nouvelle taille de la fenêtre</remarks>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' P_Menu sits at -1, -1 in the designer, so it needs two extra pixels to cover both the
        ' left and the right edge.
        P_Menu.Width = Me.Width + 2

        ' With the Sizable border, the outer width includes the frame, hence the 18 px inset. The
        ' maximized window has no border and uses 5.
        If Me.WindowState = FormWindowState.Maximized Then
            P_Controle.Left = Me.Width - P_Controle.Width - 5
        Else
            P_Controle.Left = Me.Width - P_Controle.Width - 18
        End If

        ' The label takes the space between its left edge and the control buttons, minus a 40 px
        ' margin. With the designer values and a width of 760: 760 - 223 - 104 - 40 = 393.
        L_NomImage.Width = Me.Width - L_NomImage.Left - P_Controle.Width - 40
    End Sub

    ''' <summary>
    ''' Redimensione la fenêtre avec la nouvelle taille recu, puis centre la fenêtre
    ''' </summary>
    ''' <param name="NewHeight">Nouvelle hauteur de la fenêtre</param>
    ''' <param name="NewWidth">Nouvelle largeur de la fenêtre</param>
    ''' <remarks>
    ''' La sous-procedure sert lors du redimensionnement de la fenêtre. La procedure est utilisé à l'endroit suivant:
    ''' -<see cref="Form1_ResizeEnd">Form1_ResizeEnd</see>
    ''' </remarks>
    Sub ResizeWindows(ByVal NewHeight As Integer, ByVal NewWidth As Integer)
        ' Créer un tableau de type Bitmap permettant de stocker la Height & Width originiale de l'image. Ces informations seront utiles pour re-redimensionner la fenêtre.
        Dim Img As Bitmap = CType(Image.FromFile(AlbumPhoto.Item(Index)), Bitmap)

        ' Création de deux variables temporaires, pour stocker temporairement la nouvelle Width & Height de la fenêtre
        Dim W, H As Integer

        ' Teste si les nouvelles dimensions sont plus grandes que la taille de l'image. On active le Mode Center si c'est le cas, sinon la Face Zoom est activée
        If (NewHeight > Img.Height + 5) Or (NewWidth > Img.Width + 5) Then
            ' Only called with a non-empty AlbumPhoto and Index on an existing file, since the
            ' file is read again here. Center is used when the requested size exceeds the image by
            ' more than 5 px in either direction, so the picture is shown at its native size.
            ' Otherwise Zoom shrinks it to fit.
            Me.BackgroundImageLayout = ImageLayout.Center
        Else
            Me.BackgroundImageLayout = ImageLayout.Zoom
        End If

        ' On teste si l'image est plus grande en hauteur ou en largeur
        If Img.Height > Img.Width Then
            ' The longer side of the image takes the requested size, and the other side is scaled
            ' by the same ratio with a 6 px allowance. With a 600 x 900 image and NewHeight 700, W
            ' = CInt(694 / 900 * 600) = 463. If the scaled side overflows the requested size, that
            ' side is fixed instead and the first one is recomputed.
            H = NewHeight
            W = CInt(((NewHeight - 6) / Img.Height) * Img.Width)
            If W > NewWidth Then
                W = NewWidth
                H = CInt(((NewWidth - 6) / Img.Width) * Img.Height)
            End If
        Else
            W = NewWidth
            H = CInt(((NewWidth - 6) / Img.Width) * Img.Height)
            If H > NewHeight Then
                H = NewHeight
                W = CInt(((NewHeight - 6) / Img.Height) * Img.Width)
            End If
        End If

        ' Libère le fichier de l'image, qui ne servait qu'à lire ses dimensions
        Img.Dispose()

        ' Redimensionne l'application selon les deux variables temporaires W & H
        Me.Size = New Size(W, H)
        ' Size is set before the centre is computed, because Calcul_CenterScreen reads the new
        ' Width and Height.
        Calcul_CenterScreen()
    End Sub

    ''' <summary>
    ''' Cette procedure affiche l'image donnée en tant que paramètre
    ''' </summary>
    ''' <param name="Path">Chemin d'accès de l'image à afficher sous la forme de type String (Ex: "Chemin d'accès\Image.png")</param>
    ''' <remarks>
    ''' La procedure AfficherImage est utilisés aux endroits suivant:
    ''' -<see cref="Form1_Load">Form1_Load</see>
    ''' -<see cref="P_Suppr_Click">P_Suppr_Click</see>
    ''' -<see cref="Form1_KeyDown">Form1_KeyDown</see>
    ''' -<see cref="TourneImage">TourneImage</see>
    ''' -<see cref="P_Optimise_Click">P_Optimise_Click</see>
    ''' -<see cref="Form1_MouseClick">Form1_MouseClick</see>
    ''' </remarks>
    Public Sub AfficherImage(ByVal Path As String)
        ' IndexOf compares strings exactly. A Path not stored in AlbumPhoto gives -1, and the
        ' label then shows "Image 0".
        Dim IndexCourant As Integer = Me.AlbumPhoto.IndexOf(Path)

        ' The previous bitmap is disposed before the next one is loaded. Image.FromFile keeps its
        ' file locked until the Image is disposed, and the Bitmap loaded below stays as
        ' BackgroundImage. The displayed file therefore remains locked until the next call or an
        ' explicit Dispose, which is what deleting and rotating rely on.
        If Not Me.BackgroundImage Is Nothing Then
            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing
        End If

        ' Création d'un tableau de type Bitmap pour réccuperer les informations de l'image demandée
        Dim Img As Bitmap = CType(Image.FromFile(Path), Bitmap)

        ' Création de variables temporaires sauvegardant la Largeur, la Hauteur et la taille de la fenêtre
        Dim W, H, TailleFenetre As Integer
        Dim Taille As Size
        ' This is the minimum window height. With the designer label at x = 223 it is 423 px, and
        ' the minimum width, L_NomImage.Left + 400, is 623 px, so the menu always fits.
        TailleFenetre = Me.L_NomImage.Left + 200

        ' Redimensionnement de la fenêtre
        If Img.Height + 15 < ScreenHeight And Img.Width + 15 < ScreenWidth Then

            ' Si l'image est inferieur à la hauteur ou la largeur de l'écran, elle est donc entièrement affichée, et agrandie pour la taille de la fenêtre
            Me.BackgroundImageLayout = ImageLayout.Center
            ' Images smaller than the work area by more than 15 px keep their native size in
            ' Center layout, and the window adds 15 px in each direction. It never drops below the
            ' minimum size: a 300 x 200 image gives 623 x 423, and 1000 x 700 gives 1015 x 715.
            If Img.Width > Me.L_NomImage.Left + 400 Then
                ' Bloc IF et Else: Permet de vérifier si la hauteur de l'image est plus petite que le menu du logiciel. Si c'est le cas, la fenêtre prend la hauteur du menu comme valeur
                If Img.Height < TailleFenetre Then
                    Taille = New Size(Img.Width + 15, TailleFenetre)
                Else
                    Taille = New Size(Img.Width + 15, Img.Height + 15)
                End If

            Else
                ' Bloc IF et Else: Permet de vérifier si la hauteur de l'image est plus petite que le menu du logiciel. Si c'est le cas, la fenêtre prend la hauteur du menu comme valeur
                If Img.Height < TailleFenetre Then
                    Taille = New Size(Me.L_NomImage.Left + 400, TailleFenetre)
                Else
                    Taille = New Size(Me.L_NomImage.Left + 400, Img.Height + 15)
                End If

            End If
        Else
            ' Si l'image est plus grande que l'écran, elle s'étir pour être entièrement affichée. Toutefois, son ratio est conservée
            Me.BackgroundImageLayout = ImageLayout.Zoom
            ' Larger images are scaled with their ratio kept, the longer side filling the work
            ' area. On 1920 x 1040, a 3000 x 2000 image first gets W = 1920 and H = CInt(1914 /
            ' 3000 * 2000) = 1276. That is too tall, so H = 1040 and W = CInt(1034 / 2000 * 3000)
            ' = 1551.
            If Img.Height > Img.Width Then
                H = ScreenHeight
                W = CInt(((ScreenHeight - 6) / Img.Height) * Img.Width)
                If W > ScreenWidth Then
                    W = ScreenWidth
                    H = CInt(((ScreenWidth - 6) / Img.Width) * Img.Height)
                End If
            Else
                W = ScreenWidth
                H = CInt(((ScreenWidth - 6) / Img.Width) * Img.Height)
                If H > ScreenHeight Then
                    H = ScreenHeight
                    W = CInt(((ScreenHeight - 6) / Img.Height) * Img.Width)
                End If
            End If

            Taille = New Size(W, H)
        End If

        ' Une fois la bonne taille de fenêtre calculée, l'image est affichée
        Me.BackgroundImage = Img
        Me.Size = Taille

        ' L'image est centré sur l'écran
        Calcul_CenterScreen()

        ' L'étiquette sous le menu affiche les informations nécéssaires sur l'image
        L_NomImage.Text = "Image " & (IndexCourant + 1) & " sur " & AlbumPhoto.Count & "  -  Format: " & Path.Remove(0, Path.Length - 4).Replace(".", "").ToUpper & "  -  Nom: " & Path.Remove(0, Path.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
        ' This cuts from the last dot in the whole label to its end, which removes the extension
        ' from the name. "my.photo.jpg" is shown as "my.photo".
        L_NomImage.Text = L_NomImage.Text.Remove(L_NomImage.Text.LastIndexOf("."), L_NomImage.Text.Length - L_NomImage.Text.LastIndexOf("."))

        ' La ProgressBar de la page est mise à jour, pour savoir à l'utilisateur ou il est dans la collection AlbumPhoto
        PB_NbImages.Maximum = AlbumPhoto.Count - 1
        ' Maximum is Count - 1 so that the bar is full on the last image: with 5 images, index 4
        ' fills it and index 0 leaves it empty. With one image, Maximum is 0.
        If IndexCourant <= PB_NbImages.Maximum Then
            PB_NbImages.Value = IndexCourant
        End If
    End Sub

    ''' <summary>
    ''' Ajuste l'application du programme pour la préparer au démarrage
    ''' </summary>
    ''' <remarks>Cette procedure est appelée lors de l'evènemnt du démarrage de la fenêtre principale</remarks>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        L_NomImage.ForeColor = Color.FromArgb(30, 57, 91)
        P_Menu.Width = Me.Width

        ' Teste si il y a eu le double clique sur une image par rapport à PhotoView. Si la valeur retournée par GetCommandLineArgs.count est de 2 ou plus, quelque chose à été envoyé
        Dim Arguments As String() = Environment.GetCommandLineArgs()
        ' The first command-line element is the program itself, so a second one is the file that
        ' was opened with Photo View.
        If Arguments.Count > 1 Then
            ' A name given without its folder is taken in the current folder.
            Arguments(1) = IO.Path.GetFullPath(Arguments(1))
            ' Le chemin d'accès est réccupéré et séparé du nom de fichier
            PathDossier = Arguments(1).Remove((Arguments(1).LastIndexOf(IO.Path.DirectorySeparatorChar)), Arguments(1).Length - Arguments(1).LastIndexOf(IO.Path.DirectorySeparatorChar)) & IO.Path.DirectorySeparatorChar
            ' The album is emptied so it lists only files from this folder.
            AlbumPhoto.Clear()

            ' On affiche l'image demandé
            For Each File As String In Directory.GetFiles(PathDossier)
                ' The test takes the last four characters without the dot and looks for them
                ' anywhere in FormatPhotoOK. "x.jpg" gives "JPG" and "x.jpeg" gives "JPEG".
                ' "x.tiff" gives "TIFF", which is not in the list, and a file ending in ".peg"
                ' gives "PEG", which Contains finds inside "JPEG". The album order is the order
                ' returned by Directory.GetFiles, which guarantees no sort.
                If FormatPhotoOK.Contains(File.Remove(0, File.Length - 4).Replace(".", "").ToUpper) Then
                    AlbumPhoto.Add(File)
                End If
            Next
            ' When the file given is not among them (it has no accepted extension, or it is
            ' written differently, for example in letter case), the album is emptied, only the
            ' message is shown and the window keeps the designer picture.
            If Not AlbumPhoto.Contains(Arguments(1)) Then AlbumPhoto.Clear()
            If AlbumPhoto.Count > 0 Then
                ' Index is found by exact comparison with the GetFiles entries.
                Index = AlbumPhoto.IndexOf(Arguments(1))
                AfficherImage(Arguments(1))
            Else
                MessageBox.Show("Photo View n'a pas réussi à ouvrir le fichier """ & (Information.GetName(Arguments(1))) & """" & vbLf & vbLf & "- Ce fichier n'est peut-être pas une image" & vbLf & "- Photo View ne gère peut-être pas ce type d'image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        RetournementEnCours = False
        ' CenterToScreen places the window at once. Calcul_CenterScreen must then set XCentre,
        ' YCentre and the steps before BW_CenterScreen starts reading them.
        Me.CenterToScreen()
        Calcul_CenterScreen()
        BW_CenterScreen.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Cette procedure crée un effet de transistion lors de l'affiche de la fenêtre principale
    ''' </summary>
    ''' <remarks>
    ''' Pour une transition plus ou moins rapide, modifier la valeur 0.02 dans la valeur Opacity. Plus la valeur est petite, plus la vitesse de transition est lente
    ''' 
    ''' La procedure est utilisée par l'évènement Shown de la fenêtre principale
    ''' </remarks>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The form starts at Opacity 0 in the designer. The fade runs on the UI thread from 0 to 1
        ' in steps of 0.02: about 51 steps of at least 2 ms each, during which input waits.
        Me.Refresh()
        Dim i As Double = 0
        Do 'Fade-In effect
            Me.Opacity = i
            Threading.Thread.Sleep(2)
            i = i + 0.02
        Loop Until i > 1
        ' The loop stops once i exceeds 1, possibly after setting only 0.98 because of
        ' floating-point steps, so 1 is set explicitly.
        Me.Opacity = 1
        ' The menu worker starts only after the fade, so the menu does not slide while the window
        ' is still appearing.
        BW_Menu.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Function qui retourne True si la souris se trouve sur la zone du menu de la fenêtre principale, False dans le cas contraire
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks>La procedure est utilisée par la procedure:
    ''' -<see cref="BW_Menu_DoWork">BW_Menu_DoWork</see>
    ''' </remarks>
    Function MouseInForm() As Boolean
        ' This works in screen coordinates. The band runs from the top of the window to
        ' P_Menu.Height + 7 px below it, 40 px with the designer height of 33, across the full
        ' window width.
        Return Control.MousePosition.Y >= Me.Top And Control.MousePosition.Y <= (Me.Top + P_Menu.Height + 7) And Control.MousePosition.X >= Me.Left And Control.MousePosition.X <= (Me.Left + Me.Width)
    End Function

    ''' <summary>
    ''' Procedure exécutée par le BackgroundWorker "Menu". Lorsqu'on place la souris sur la fenêtre principale, la procedure affiche ou cache le menu de Photo View.
    ''' </summary>
    ''' <remarks>
    ''' Cette procedure permet de cacher le menu tant qu'on ne passe pas la souris sur le dessus, ce qui donne un effet stylé à PhotoView.
    ''' 
    ''' La procedure est utilisée par le BackgroundWorker "Menu"</remarks>
    Private Sub BW_Menu_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_Menu.DoWork
        ' The loop never exits, so the worker lives until the process ends. BackgroundWorker runs
        ' on a thread-pool thread, which does not keep the process alive. The window's controls
        ' belong to the UI thread, so each change to them is handed to it with Invoke.
        Do
            If MouseInForm() Then
                ' -1 is the shown position, matching the designer location. The menu slides down
                ' one pixel every 10 ms, so the 33 px menu takes about 330 ms, and the slide stops
                ' as soon as the pointer leaves.
                If P_Menu.Top < -1 Then
                    For i As Integer = P_Menu.Top To -1
                        If Not MouseInForm() Then Exit For
                        Me.Invoke(Sub(Haut As Integer) P_Menu.Top = Haut, i)
                        System.Threading.Thread.Sleep(10)
                    Next
                    Me.Invoke(Sub() Me.Refresh())
                End If
            Else
                If P_Menu.Top > -P_Menu.Height Then
                    ' The one-second wait keeps the menu open briefly after the pointer leaves. It
                    ' then slides up to -Height, one pixel every 10 ms, and stops as soon as the
                    ' pointer comes back.
                    System.Threading.Thread.Sleep(1000)
                    For i As Integer = P_Menu.Top To -P_Menu.Height Step -1
                        If MouseInForm() Then Exit For
                        Me.Invoke(Sub(Haut As Integer) P_Menu.Top = Haut, i)
                        System.Threading.Thread.Sleep(10)
                    Next
                End If
            End If
            ' The short wait stops the polling loop from keeping a processor core busy.
            System.Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Quitte le logiciel Photo View.
    ''' </summary>
    ''' <remarks>
    ''' Photo View est fermé instantanement lors de l'appel à cette procedure
    ''' 
    ''' La procedure est utilisée par le clique sur l'étiquette représentant le bouton de fermeture du logiciel
    ''' </remarks>
    Private Sub P_Quitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Quitter.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Tourne l'image de 90° vers la gauche ou la droite, suivant le paramètre demandé
    ''' </summary>
    ''' <param name="DroiteGauche">Paramètre sous la forme de type String. Doit avoir la valeur "Gauche" ou "Droite"</param>
    ''' <param name="Path">Chemin d'accès de l'image sous la forme de type String</param>
    ''' <remarks>
    ''' La procedure est utilisée aux endroits suivant:
    ''' -<see cref="P_RotateLeft_Click">P_RotateLeft_Click</see>
    ''' -<see cref="P_RotateRight_Click">P_RotateRight_Click</see>
    ''' -<see cref="Form1_KeyDown">Form1_KeyDown</see>
    ''' </remarks>
    Public Sub TourneImage(ByVal DroiteGauche As String, ByVal Path As String)
        ' The flag stays True for the whole rotation, and callers skip TourneImage while it is
        ' set. It is reset after the Try blocks whether or not an error was shown.
        RetournementEnCours = True
        ' Only "gauche" or "droite", in any letter case, do anything. Any other value leaves the
        ' image and the file untouched.
        If DroiteGauche.ToLower = "gauche" Then
            Try
                ' This disposes the displayed copy, which AfficherImage left holding the file. The
                ' form keeps no disposed image, so a failure below leaves nothing invalid to paint.
                Me.BackgroundImage.Dispose()
                Me.BackgroundImage = Nothing

                ' Modifie l'amage sur la memoire vive. Elle est lue depuis les octets du fichier,
                ' qui reste ainsi libre pour être supprimé puis réécrit.
                Dim Img As Bitmap = CType(Image.FromStream(New MemoryStream(File.ReadAllBytes(Path))), Bitmap)
                ' Rotate270FlipNone turns the picture a quarter turn counter-clockwise, that is,
                ' to the left.
                Img.RotateFlip(RotateFlipType.Rotate270FlipNone)

                ' Supprime le fichier puis attend que le systeme confirme sa suppresion
                System.IO.File.Delete(Path)
                While File.Exists(Path)
                End While

                ' Sauvegarde la version modifié de l'image sur la memoire vive, puis attend une confirmation de son enregistrement
                Img.Save(Path)
                While Not System.IO.File.Exists(Path)
                End While
                Img.Dispose()

                'Affiche l'image sur Photo View
                AfficherImage(Path)
            Catch ex As Exception
                MessageBox.Show("Erreur: " & ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        ElseIf DroiteGauche.ToLower = "droite" Then
            Try
                Me.BackgroundImage.Dispose()
                Me.BackgroundImage = Nothing

                ' Modifie l'amage sur la memoire vive. Elle est lue depuis les octets du fichier,
                ' qui reste ainsi libre pour être supprimé puis réécrit.
                Dim Img As Bitmap = CType(Image.FromStream(New MemoryStream(File.ReadAllBytes(Path))), Bitmap)
                ' Rotate90FlipNone turns the picture a quarter turn clockwise, that is, to the
                ' right.
                Img.RotateFlip(RotateFlipType.Rotate90FlipNone)

                ' Supprime le fichier puis attend que le systeme confirme sa suppresion
                System.IO.File.Delete(Path)
                While File.Exists(Path)
                End While

                ' Sauvegarde la version modifié de l'image sur la memoire vive, puis attend une confirmation de son enregistrement
                Img.Save(Path)
                While Not System.IO.File.Exists(Path)
                End While
                Img.Dispose()

                'Affiche l'image sur Photo View
                AfficherImage(Path)
            Catch ex As Exception
                MessageBox.Show("Erreur: " & ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
        RetournementEnCours = False
    End Sub

    ''' <summary>
    ''' Cette procedure permet de gérer les touches clavier: Panel de gauche donne leur raccourci, Panel de droite donne l'action des touches
    ''' </summary>
    ''' <remarks>
    ''' Flèches directionnelles ou touches Haut,Bas,Gauche,Droite: Passer les images
    ''' Echap: Quitter le diaporama
    ''' I: Affiche les informations
    ''' O: Optimiser la taille de l'image
    ''' D: Diaporama
    ''' F10: Retourner l'image à gauche
    ''' F12: Retourner l'image à droite
    ''' Suppr: Supprime l'image (Déplace l'image vers la corbeille Photo View)
    ''' </remarks>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Flèches directionnelles et autres touches possédant le même use sur Photo View
        If e.KeyCode = Keys.Escape And Diaporama.DiaporamaEnCours Then
            ' Escape only closes these forms while Diaporama.DiaporamaEnCours is set.
            Fondu.Close()
            Diaporama.Close()
        End If
        ' Right/Up and Left/Down wrap around. With 5 images, Right on index 4 goes to 0 and Left
        ' on index 0 goes to 4. With an empty album nothing happens.
        If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Up Then
            If Index < AlbumPhoto.Count - 1 Then
                Index += 1
                AfficherImage(AlbumPhoto.Item(Index))
            ElseIf AlbumPhoto.Count > 0 Then
                Index = 0
                AfficherImage(AlbumPhoto.Item(Index))
            End If
        ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Down Then
            If Index > 0 Then
                Index -= 1
                AfficherImage(AlbumPhoto.Item(Index))
            ElseIf AlbumPhoto.Count > 0 Then
                Index = AlbumPhoto.Count - 1
                AfficherImage(AlbumPhoto.Item(Index))
            End If

            ' Permet de Supprimer une image
        ElseIf e.KeyCode = Keys.Delete And AlbumPhoto.Count > 0 Then
            ' Delete only acts with at least one image, and only after the user answers Yes.
            Dim Reponse As DialogResult = MessageBox.Show("Déplacer cette image vers la Corbeille Photo View, sur le bureau ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If Reponse = DialogResult.Yes Then
                Try
                    ' Libère le fichier de l'Affichage de Photo View, pour le reléguer à la Corbeille Photo View
                    Me.BackgroundImage.Dispose()
                    Me.BackgroundImage = Nothing
                    ' The trash folder on the desktop is created on first use.
                    If Not Directory.Exists(Corbeille) Then Directory.CreateDirectory(Corbeille)
                    ' Test si le nom du fichier existe déja dans la corbeille
                    If File.Exists(Corbeille & IO.Path.DirectorySeparatorChar & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)) Then
                        ' When "image.png" already exists in the trash folder, the first free name
                        ' among "0_image.png", "1_image.png", and so on is used.
                        Dim Compteur As Int64 = 0
                        ' Teste si le nom du fichier existe déja dans la corbeille, et rajoute un compteur avant le nom du fichier (ex: (0_image.png, 1_image.png, sans boucle de correction)
                        Do Until File.Exists(Corbeille & IO.Path.DirectorySeparatorChar & Compteur & "_" & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)) = False
                            Compteur += 1
                        Loop
                        File.Move(AlbumPhoto.Item(Index), Corbeille & IO.Path.DirectorySeparatorChar & Compteur & "_" & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
                    Else
                        ' Si le nom n'existe pas, alors on déplace l'image et on garde son nom
                        File.Move(AlbumPhoto.Item(Index), Corbeille & IO.Path.DirectorySeparatorChar & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
                    End If
                    If AlbumPhoto.Count > 1 Then
                        ' Supprime l'image de la collection AlbumPhoto, aisni que tout espace vide dans la memoire du programme
                        AlbumPhoto.RemoveAt(Index)
                        ' After RemoveAt, the following image has moved into the same Index.
                        AlbumPhoto.TrimToSize()
                    Else
                        ' La suppression est la dernière image dans AlbumPhoto. Plus aucune image n'existe donc dans le diaporama.
                        ' Nettoyage complet de Photo View, avec définition de sa taille et des paramètres par defaut.
                        AlbumPhoto.Clear()
                        Me.BackgroundImage = My.Resources.Picture_Preview
                        Me.BackgroundImageLayout = ImageLayout.Center
                        ' An empty album returns the window to the start picture at 760 x 440.
                        Me.Size = New Size(760, 440)
                        Calcul_CenterScreen()
                        ' Value is reset before Maximum so that it never lies above the new
                        ' maximum.
                        PB_NbImages.Value = 0
                        PB_NbImages.Maximum = 0
                        L_NomImage.Text = "Aucune image"
                    End If
                    ' Test si l'image supprimée n'était pas la dernière de la Collection, auquel cas il affiche la derniere
                    If Index > AlbumPhoto.Count - 1 And AlbumPhoto.Count > 0 Then
                        ' The removed image was the last in the list, so Index steps back one:
                        ' deleting index 2 of 3 leaves Index 1. When the album is empty, neither
                        ' branch runs and Index stays 0.
                        Index -= 1
                        AfficherImage(AlbumPhoto.Item(Index))
                    ElseIf Index <= AlbumPhoto.Count - 1 And AlbumPhoto.Count > 0 Then
                        ' Otherwise the following image now sits at Index and is shown.
                        AfficherImage(AlbumPhoto.Item(Index))
                    End If
                Catch ex As Exception
                    ' If File.Move fails, the album is left unchanged, because RemoveAt is only
                    ' reached after a successful move.
                    MsgBox("Erreur lors de la suppression de l'image !" & vbLf & vbLf & ex.Message, vbCritical, " ")
                End Try
            End If
        End If

        'Touche pour les informations
        If e.KeyCode = Keys.I Then
            If AlbumPhoto.Count > 0 Then
                Information.ShowDialog()
            Else
                MessageBox.Show("Aucune image. Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        'Touche pour optimiser la taille de la fenêtre
        If e.KeyCode = Keys.O Then
            If AlbumPhoto.Count > 0 Then
                AfficherImage(AlbumPhoto.Item(Index))
            Else
                MessageBox.Show("Aucune optimisation: Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        'Touche pour lancer le Diaporama 
        If e.KeyCode = Keys.D Then
            If AlbumPhoto.Count > 0 Then
                Diaporama.Show()
            Else
                MessageBox.Show("Diaporama impossible. Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        'Touches pour tourner l'image
        If e.KeyCode = Keys.F10 Then
            If AlbumPhoto.Count > 0 Then
                ' A rotation already in progress is skipped without a message.
                If RetournementEnCours = False Then TourneImage("Gauche", AlbumPhoto.Item(Index))
            Else
                MessageBox.Show("Aucune modification possible: Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        If e.KeyCode = Keys.F12 Then
            If AlbumPhoto.Count > 0 Then
                If RetournementEnCours = False Then TourneImage("Droite", AlbumPhoto.Item(Index))
            Else
                MessageBox.Show("Aucune modification possible: Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cette procedure est exécutée par le BackgroundWorker "CenterScreen" de Photo View
    ''' </summary>
    ''' <remarks>
    ''' Tant que le centrage automatique est autorisé, garde la fenêtre dans les bords de l'écran et la déplace pas à pas vers le centre de l'écran.
    ''' Sinon, attend 100 millisecondes avant de vérifier à nouveau.
    ''' 
    ''' La procedure est lancée automatiquement lors du démarrage de Photo View, puis tournera en background jusqu'à la fermeture complete du logiciel
    ''' </remarks>
    Private Sub BW_CenterScreen_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_CenterScreen.DoWork
        Do
            ' The worker moves the window by PasX and PasY every 5 ms. On each axis it stops once
            ' the position lies between the centre and the centre plus Vitesse. Each step is
            ' exactly Vitesse pixels, so an approach from either side always lands inside that
            ' band. With XCentre 560 and Vitesse 5, Left 548 goes 553, 558, 563 and stops; Left
            ' 572 goes 567, 562 and stops. The moves are made on the UI thread, through Invoke.
            While Autorise_CenterScreen
                'Aligne automatiquement la fenêtre dans les bords de l'écran
                If Me.Left + Me.Width > ScreenWidth Then
                    Me.Invoke(Sub() Me.Left = ScreenWidth - Me.Width)
                ElseIf Me.Left < 0 Then
                    Me.Invoke(Sub() Me.Left = 0)
                End If
                If Me.Top + Me.Height > ScreenHeight Then
                    Me.Invoke(Sub() Me.Top = ScreenHeight - Me.Height)
                ElseIf Me.Top < 0 Then
                    Me.Invoke(Sub() Me.Top = 0)
                End If

                'Alignement automatique de la fenêtre principale jusqu'à extinsion de la vitesse de centrage ou atteinte dû centre de l'écran
                If Me.Left < XCentre Or Me.Left > XCentre + Vitesse Then
                    Me.Invoke(Sub() Me.Left = Me.Left + PasX)
                End If
                If Me.Top < YCentre Or Me.Top > YCentre + Vitesse Then
                    Me.Invoke(Sub() Me.Top = Me.Top + PasY)
                End If

                ' The 5 ms pause sets the glide speed together with Vitesse: 5 px per at least 5
                ' ms, at most about 1 px per millisecond, so a 300 px offset takes at least 300
                ' ms.
                System.Threading.Thread.Sleep(5)
            End While
            ' While centring is suspended, the flag is polled every 100 ms. The outer loop never
            ' ends, so the worker lives as long as the process.
            System.Threading.Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Met à false le centrage automatique de la fenêtre lors d'un redimensionnement. Evite que le logiciel tremble sans arrêt en bougeant dans tous les sens.
    ''' Autorise à nouveau le centre jusqu'à la prochaine redimension de Photo View. Permet un meilleur redimensionnement visuel de la fenêtre
    ''' </summary>
    Private Sub Form1_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Windows Forms also raises ResizeBegin and ResizeEnd when the user drags the window, so
        ' centring pauses during a move as well.
        Autorise_CenterScreen = False
    End Sub

    ''' <summary>
    ''' Confirme une fois la redimension de la fenêtre principale. Va redemander un Recentrage de l'écran ou bien le Centrage automatique
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        If AlbumPhoto.Count > 0 Then
            ' The window is reshaped to the image ratio from the size the user chose, then
            ' recentred. ResizeWindows reads the current file again.
            ResizeWindows(Me.Height, Me.Width)
        Else 'Si la fenêtre ne contient aucune image
            Calcul_CenterScreen()
        End If
        ' Centring resumes only after the steps have been recomputed for the new size.
        Autorise_CenterScreen = True
    End Sub

    ''' <summary>
    ''' Cette procedure crée un effet de transistion lors de la fermeture de la fenètre principale
    ''' </summary>
    ''' <remarks>
    ''' Pour une transition plus ou moins rapide, modifier la valeur 0.02 dans la valeur Opacity. Plus la valeur est petite, plus la vitesse de transition est lente
    ''' 
    ''' La procedure est utilisée par l'évènement FormClosing de la fenêtre principale
    ''' </remarks>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The fade-out runs on the UI thread from 1 to 0 in steps of 0.02, about 51 steps of at
        ' least 2 ms each, before the form closes. Closing is never cancelled here.
        Dim i As Double = 1
        Do 'Fade-Out effect
            Me.Opacity = i
            Threading.Thread.Sleep(2)
            i = i - 0.02
        Loop Until i < 0
    End Sub

    ''' <summary>
    ''' Définit l'image affichée sur Photo View comme fond d'écran à la demande de l'utilisateur
    ''' </summary>
    ''' <remarks>
    ''' Utilise la procedure FondEcran.Changer
    ''' 
    ''' La GroupBox est un objet de contrôle regroupant une BackgroundImage et une étiquette selectionnant la fonction de changement de fond d'écran, sur le menu de Photo View
    ''' 
    ''' La procedure est utilisée par la GroupBox de selection du fond d'écran
    ''' </remarks>
    Private Sub P_FondEcran_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_FondEcran.Click
        ' Confirmation is asked only when an image is shown. The path passed on is the current
        ' AlbumPhoto entry.
        If AlbumPhoto.Count > 0 Then
            Dim Reponse As DialogResult = MessageBox.Show("Voullez-vous définir cette image en tant qu'arrière-plan du bureau ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If Reponse = DialogResult.Yes Then
                FondEcran.Changer(AlbumPhoto.Item(Index))
            End If
        Else
            MessageBox.Show("Aucune image. Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Affiche la page d'information de l'Image et de Photo View. Affiche des informations par défaut si aucune image n'est affichée.
    ''' </summary>
    ''' <remarks>
    ''' La procedure affiche une fenêtre d'information sur le logiciel au clique de la GroupBox de contrôle des informations.
    ''' 
    ''' La procedure est utilisée par la GroupBox de contrôle du chargement de la page d'informations de l'image selectionnée et du logiciel</remarks>
    Private Sub P_Information_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Information.Click
        If AlbumPhoto.Count > 0 Then
            Information.ShowDialog()
        Else
            MessageBox.Show("Aucune information: Veuillez d'abord afficher une image." & vbLf & vbLf & "Photo View version 2.1, créé par Jean Exemple." & vbLf & "Retrouvez d'autres logiciels gratuit sur: http://logiciels.example", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Réduit l'application Photo View en tant que application inferieur dans la Barre des Tâches de Windows
    ''' </summary>
    ''' <remarks>
    ''' La procedure est utilisée par la GroupBox de contrôle minimisant l'application Photo View</remarks>
    Private Sub P_Minimise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Minimise.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Si Photo View est normalement affichée: Retire la bordure de la fenêtre et l'agrandit en plein écran.
    ''' Si Photo View est en plein écran: Rétablie sa forme normale, redéfinit la bordure de la fenêtre et lance un recentrage de Photo View sur l'écran.
    ''' </summary>
    ''' <remarks>
    ''' La procedure est utilisée par la GroupBox de contrôle maximisant l'application Photo View</remarks>
    Private Sub P_Maximise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Maximise.Click
        If Not Me.WindowState = FormWindowState.Maximized Then
            ' The border is removed before maximizing so the maximized window has no frame.
            ' Form1_Resize then uses the 5 px inset for P_Controle.
            Me.FormBorderStyle = FormBorderStyle.None
            Me.WindowState = FormWindowState.Maximized
        Else
            ' The frame is restored first, then the centre is recomputed for the restored size so
            ' the worker can glide the window back.
            Me.FormBorderStyle = FormBorderStyle.Sizable
            Me.WindowState = FormWindowState.Normal
            Calcul_CenterScreen()
        End If
    End Sub

    ''' <summary>
    ''' Optimise la taille de la fenêtre par rapport à la taille de l'écran si une image est déjà chargée dans Photo View
    ''' </summary>
    ''' <remarks>
    ''' Lance la procedure AfficherImage
    ''' 
    ''' La procedure est utilisée par le GroupBox de contrôle optimisant la fenêtre de Photo View</remarks>
    Private Sub P_Optimise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Optimise.Click
        If AlbumPhoto.Count > 0 Then
            ' AfficherImage recomputes the window size from the current image and the work area.
            AfficherImage(AlbumPhoto.Item(Index))
        Else
            MessageBox.Show("Aucune optimisation: Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle du fond d'écran, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est assignée à l'evènement MouseEnter de la GroupBox de contrôle du fond d'écran</remarks>
    Private Sub P_FondEcran_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_FondEcran.MouseEnter
        P_FondEcran.BackgroundImage = My.Resources.window
        ' LabelSauv holds one saved text for all the menu buttons. Each MouseEnter saves the
        ' label, and the matching MouseLeave puts it back.
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Définie l'image en cours comme fond d'écran"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle des informations, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est utilisée par la GroupBox de contrôle du chargement de la page d'informations de l'image selectionnée et du logiciel</remarks>
    Private Sub P_Information_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Information.MouseEnter
        P_Information.BackgroundImage = My.Resources.info
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Informations sur l'image affichée et sur Photo View (Touche ""i"")"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle d'optimisation de taille, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est assignée à l'evènement MouseEnter de la GroupBox de contrôle d'optimisation de taille</remarks>
    Private Sub P_Optimise_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Optimise.MouseEnter
        P_Optimise.BackgroundImage = My.Resources.move
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Optimise la taille affiché de l'image (Touche ""o"")"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle d'effacement, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est assignée à l'evènement MouseEnter de la GroupBox de contrôle d'effacement</remarks>
    Private Sub P_Suppr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Suppr.MouseEnter
        P_Suppr.BackgroundImage = My.Resources.close
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Déplace l'image affichée vers la Corbeille Photo View, sur le bureau (Touche ""Suppr"")"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle de diaporama, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est assignée à l'evènement MouseEnter de la GroupBox de contrôle de diaporama</remarks>
    Private Sub P_Diapo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Diapo.MouseEnter
        P_Diapo.BackgroundImage = My.Resources.play
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Affiche le diaporama de toutes les images en cours (Touche ""d"")"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle de retournement de l'image à gauche, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est assignée à l'evènement MouseEnter de la GroupBox de contrôle de retournement de l'image à gauche</remarks>
    Private Sub P_RotateLeft_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_RotateLeft.MouseEnter
        P_RotateLeft.BackgroundImage = My.Resources.undo
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Tourne l'image en cours vers la gauche (Touche ""F10"")"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage du GroupBox de contrôle de retournement de l'image à droite, ainsi que change le texte de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>
    ''' La variable sauvegarde l'ancien texte de cette étiquette, en le réaffectant plus tard
    ''' 
    ''' La procedure est assignée à l'evènement MouseEnter de la GroupBox de contrôle de retournement de l'image à droite</remarks>
    Private Sub P_RotateRight_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_RotateRight.MouseEnter
        P_RotateRight.BackgroundImage = My.Resources.redo
        LabelSauv = L_NomImage.Text
        L_NomImage.Text = "Tourne l'image en cours vers la droite (Touche ""F12"")"
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle des informations, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_Information_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Information.MouseLeave
        P_Information.BackgroundImage = My.Resources.info2
        ' This restores the text saved by P_Information_MouseEnter.
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle du fond d'écran, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_FondEcran_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_FondEcran.MouseLeave
        P_FondEcran.BackgroundImage = My.Resources.window2
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle du diaporama, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_Diapo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Diapo.MouseLeave
        P_Diapo.BackgroundImage = My.Resources.play2
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle de l'optimisation de la taille d'affichage de l'image, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_Optimise_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Optimise.MouseLeave
        P_Optimise.BackgroundImage = My.Resources.move1
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle de suppression de l'image, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_Suppr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Suppr.MouseLeave
        P_Suppr.BackgroundImage = My.Resources.close2
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle pour retourner l'image à droite, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_RotateRight_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_RotateRight.MouseLeave
        P_RotateRight.BackgroundImage = My.Resources.redo2
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Redéfinit la BackgroundImage d'origine du GroupBox de contrôle pour retourner l'image à gauche, ainsi que change à nouveau le texte par défaut de l'étiquette sur le menu de Photo View
    ''' </summary>
    ''' <remarks>Redéfinit le texte par défaut de l'étiquette du menu de Photo View grâce à la variable temporaire qui sauvegardait son état initial</remarks>
    Private Sub P_RotateLeft_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_RotateLeft.MouseLeave
        P_RotateLeft.BackgroundImage = My.Resources.undo2
        L_NomImage.Text = LabelSauv
    End Sub

    ''' <summary>
    ''' Passe à l'image précendente ou snivant par rapport aux cliques droit ou gauche de la souris sur la fenêtre pricipal
    ''' </summary>
    ''' <remarks>
    ''' La procedure est lancée lors de l'evènement MouseClick placé sur la fenêtre principale
    ''' Le clique droit de la souris permet de passer à l'image snivante
    ''' Le clique gauche de la souris permet de passer à l'image précédente
    ''' </remarks>
    Private Sub Form1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        'Detecte le Click Gauche
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Left click goes back and right click goes forward, both wrapping around like the
            ' arrow keys. Clicks on the menu panels go to those panels, not here.
            If Index > 0 Then
                Index -= 1
                AfficherImage(AlbumPhoto.Item(Index))
            ElseIf AlbumPhoto.Count > 0 Then
                Index = AlbumPhoto.Count - 1
                AfficherImage(AlbumPhoto.Item(Index))
            End If

            'Detecte le Click Droit
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If Index < AlbumPhoto.Count - 1 Then
                Index += 1
                AfficherImage(AlbumPhoto.Item(Index))
            ElseIf AlbumPhoto.Count > 0 Then
                Index = 0
                AfficherImage(AlbumPhoto.Item(Index))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Cette procedure permet de supprimer une image. Le fichier est déplacé vers la corbeille de Photo View, sur le bureau. Si aucune image n'est chargée, aucun processus de suppresion est lancé.
    ''' </summary>
    ''' <remarks>
    ''' La procedure est utilisée par la GroupBox de contrôle "suppression" du logiciel Photo View
    ''' </remarks>
    Private Sub P_Suppr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Suppr.Click
        ' These are the same steps as the Delete key in Form1_KeyDown, and both copies must stay
        ' in step.
        If AlbumPhoto.Count > 0 Then
            Dim Reponse As DialogResult = MessageBox.Show("Déplacer cette image vers la Corbeille Photo View, sur le bureau ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If Reponse = DialogResult.Yes Then
                Try
                    ' Libère le fichier de l'Affichage de Photo View, pour le reléguer à la Corbeille Photo View
                    Me.BackgroundImage.Dispose()
                    Me.BackgroundImage = Nothing
                    If Not Directory.Exists(Corbeille) Then Directory.CreateDirectory(Corbeille)
                    ' Test si le nom du fichier existe déja dans la corbeille
                    If File.Exists(Corbeille & IO.Path.DirectorySeparatorChar & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)) Then
                        ' The same numbering as for the Delete key: the first free "N_name" in the
                        ' trash folder.
                        Dim Compteur As Int64 = 0
                        ' Teste si le nom du fichier existe déja dans la corbeille, et rajoute un compteur avant le nom du fichier (ex: (0_image.png, 1_image.png, sans boucle de correction)
                        Do Until File.Exists(Corbeille & IO.Path.DirectorySeparatorChar & Compteur & "_" & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)) = False
                            Compteur += 1
                        Loop
                        File.Move(AlbumPhoto.Item(Index), Corbeille & IO.Path.DirectorySeparatorChar & Compteur & "_" & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
                    Else
                        ' Si le nom n'existe pas, alors on déplace l'image et on garde son nom
                        File.Move(AlbumPhoto.Item(Index), Corbeille & IO.Path.DirectorySeparatorChar & AlbumPhoto.Item(Index).ToString.Remove(0, AlbumPhoto.Item(Index).ToString.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
                    End If
                    If AlbumPhoto.Count > 1 Then
                        ' Supprime l'image de la collection AlbumPhoto, aisni que tout espace vide dans la memoire du programme
                        AlbumPhoto.RemoveAt(Index)
                        AlbumPhoto.TrimToSize()
                    Else
                        ' La suppression est la dernière image dans AlbumPhoto. Plus aucune image n'existe donc dans le diaporama.
                        ' Nettoyage complet de Photo View, avec définition de sa taille et des paramètres par defaut.
                        AlbumPhoto.Clear()
                        Me.BackgroundImage = My.Resources.Picture_Preview
                        Me.BackgroundImageLayout = ImageLayout.Center
                        Me.Size = New Size(760, 440)
                        Calcul_CenterScreen()
                        ' Value is reset before Maximum so that it never lies above the new
                        ' maximum.
                        PB_NbImages.Value = 0
                        PB_NbImages.Maximum = 0
                        L_NomImage.Text = "Aucune image"
                    End If
                    ' Test si l'image supprimée n'était pas la dernière de la Collection, auquel cas il affiche la derniere
                    If Index > AlbumPhoto.Count - 1 And AlbumPhoto.Count > 0 Then
                        ' The removed image was the last in the list, so Index steps back one so
                        ' that it stays within the album.
                        Index -= 1
                        AfficherImage(AlbumPhoto.Item(Index))
                    ElseIf Index <= AlbumPhoto.Count - 1 And AlbumPhoto.Count > 0 Then
                        AfficherImage(AlbumPhoto.Item(Index))
                    End If
                Catch ex As Exception
                    MsgBox("Erreur lors de la suppression de l'image !" & vbLf & vbLf & ex.Message, vbCritical, " ")
                End Try
            End If
        Else
            MessageBox.Show("Aucune image. Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Cette procedure permet de placer un BGI lors du mouseEnter de la GroupBox de fermeture
    ''' </summary>
    ''' <remarks>
    ''' La procedure est encherché par l'evènement MouseEnter de la GroupBox de contrôle "quitter le logiciel"</remarks>
    Private Sub P_Quitter_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Quitter.MouseEnter
        P_Quitter.BackgroundImage = My.Resources.Bt_Rouge
    End Sub

    ''' <summary>
    ''' Cette procedure permet de retirer le BGI lors du mouseLeave de la GroupBox de fermeture
    ''' </summary>
    ''' <remarks>
    ''' La procedure est encherché par l'evènement MouseLeave de la GroupBox de contrôle "quitter le logiciel"</remarks>
    Private Sub P_Quitter_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Quitter.MouseLeave
        P_Quitter.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Cette procedure permet de placer une image de fond lors du mouseEnter de la GroupBox de maximisation
    ''' </summary>
    ''' <remarks>
    ''' la procedure est encherché par l'evènement MouseEnter de la GroupBox de contrôle "maximise le logiciel"</remarks>
    Private Sub P_Maximise_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Maximise.MouseEnter
        P_Maximise.BackgroundImage = My.Resources.Bt_Agrandire
    End Sub

    ''' <summary>
    ''' Cette procedure permet de retirer l'image de fond lors du mouseLeave de la GroupBox de maximisation
    ''' </summary>
    ''' <remarks>
    ''' La procedure est encherché par l'evènement MouseLeave de la GroupBox de contrôle "maximise le logiciel"</remarks>
    Private Sub P_Maximise_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Maximise.MouseLeave
        P_Maximise.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Cette procedure permet de placer un BGI lors du mouseEnter de la GroupBox de réduction
    ''' </summary>
    ''' <remarks>
    ''' La procedure est encherché par l'evènement MouseEnter de la GroupBox de contrôle "réduit le logiciel en icone dans la barre des taches"</remarks>
    Private Sub P_Minimise_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Minimise.MouseEnter
        P_Minimise.BackgroundImage = My.Resources.Bt_Reduire
    End Sub

    ''' <summary>
    ''' Cette procedure permet de retirer le BGI lors du mouseLeave de la GroupBox de réduction
    ''' </summary>
    ''' <remarks>
    ''' La procedure est assignée à l'evènememnt MouseLeave de la GroupBox de contrôle "réduit le logiciel en icone dans la barre des taches"</remarks>
    Private Sub P_Minimise_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Minimise.MouseLeave
        P_Minimise.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Chargement du diaporama en plein écran au clique de la GroupBox Diaporama
    ''' </summary>
    ''' <remarks>
    ''' Lance le diaporama si le collecteur d'image contient au moins une image. Si aucune image n'est recolté, aucun diaporama n'est lancé. 
    ''' 
    ''' La procedure est assignée à l'evènement Click de la GroupBox de contrôle du diaporama</remarks>
    Private Sub P_Diapo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Diapo.Click
        If AlbumPhoto.Count > 0 Then
            Diaporama.Show()
        Else
            MessageBox.Show("Diaporama impossible. Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Cette procedure permet de retourner l'image de 90° vers la gauche
    ''' </summary>
    ''' <remarks>
    ''' La procedure est assignée à l'evènement Click de la GroupBox "Tourne l'image vers la gauche"
    ''' </remarks>
    Private Sub P_RotateLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_RotateLeft.Click
        If AlbumPhoto.Count > 0 Then
            If RetournementEnCours = False Then TourneImage("Gauche", AlbumPhoto.Item(Index))
        Else
            MessageBox.Show("Aucune modification possible: Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Cette procedure permet de retourner l'image de 90° vers la droite
    ''' </summary>
    ''' <remarks>
    ''' La procedure est assignée à l'evènement Click de la GroupBox "Tourne l'image vers la droite"
    ''' </remarks>
    Private Sub P_RotateRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_RotateRight.Click
        If AlbumPhoto.Count > 0 Then
            If RetournementEnCours = False Then TourneImage("Droite", AlbumPhoto.Item(Index))
        Else
            MessageBox.Show("Aucune modification possible: Veuillez d'abord afficher une image.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
