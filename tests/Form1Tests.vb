''' <summary>
''' The jobs of the main window, through Form1 as the program joins it: the program started as a user
''' starts it where its argument matters, else My.Forms' Form1 and the events the program raises.
''' </summary>
Public Class Form1Tests

    <Fact>
    Sub WithoutPictureTheAlbumIsEmptyAndAMenuActionOnlyAnswers()
        Run(Sub()
                ' With no picture given, NouvelleForm1 leaves AlbumPhoto empty and never calls
                ' AfficherImage, so the window keeps its starting size and label text.
                Dim F As Form1 = NouvelleForm1()
                Dim Taille As Size = F.Size
                ' Message answers each box with OK and returns only the first box's text, which
                ' must hold both the refusal and the version line.
                Dim Texte As String = Message(Sub() Raise(F.P_Information, "Click", EventArgs.Empty))
                Assert.StartsWith("Aucune information: Veuillez d'abord afficher une image.", Texte)
                Assert.Contains("Photo View version 2.1", Texte)
                Assert.Equal(0, F.AlbumPhoto.Count)
                Assert.Equal("Aucune image", F.L_NomImage.Text)
                Assert.Equal(Taille, F.Size)
            End Sub)
    End Sub

    <Fact>
    Sub OpeningAPictureShowsItInTheAlbumOfItsFolder()
        ' Photos saves PNG data under every name, notes.txt included, yet the expected title
        ' counts 3 pictures, so the album must leave out the .txt file whatever its content.
        Dim Chemins As String() = Photos("a.png", "b.jpg", "c.bmp", "notes.txt")
        ' Given with its folder, then by its name alone from its folder
        For Each Lancement As String() In {New String() {Chemins(1), ""}, New String() {"b.jpg", IO.Path.GetDirectoryName(Chemins(1))}}
            ' The second launch passes only "b.jpg" with the picture's folder as working
            ' directory, so the program must resolve the bare name against it.
            Using Programme As Process = Lancer("", Lancement(0), Lancement(1))
                ' Mono names each control's X window after its text; a search fails when a window goes meanwhile
                Dim Trouve As Boolean = False
                ' The window may take a while to appear, so the search is retried for up to 30
                ' seconds.
                Dim Limite As Date = Now.AddSeconds(30)
                Do Until Trouve OrElse Now > Limite
                    ' xdotool exits with 0 only when a window name matches; "$" anchors the
                    ' pattern so that "Nom: b" ends the title, as for picture 2 of 3 with its
                    ' extension dropped.
                    Dim Recherche As Process = Process.Start(New ProcessStartInfo("xdotool", "search --name ""sur 3  -  Format: JPG  -  Nom: b$""") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                    Recherche.WaitForExit()
                    Trouve = Recherche.ExitCode = 0
                    Threading.Thread.Sleep(200)
                Loop
                ' The program is killed and awaited before the assertion, so it never outlives a
                ' failed search.
                Programme.Kill()
                Programme.WaitForExit()
                ' The launch argument serves as the failure message, telling which of the two
                ' launches found no window.
                Assert.True(Trouve, Lancement(0))
            End Using
        Next
    End Sub

    <Fact>
    Sub AFolderWithoutPictureGivesTheMessageNamingTheFile()
        ' Alone in its folder, then beside a picture, a file that is none is not opened
        For Each Chemin As String In {Photos("notes.txt")(0), Photos("a.png", "notes.txt")(1)}
            ' Mono's trace option prints an ENTER line for each MessageBox.Show call, with its
            ' arguments, on the standard output that Lancer redirects.
            Using Programme As Process = Lancer("--trace=M:System.Windows.Forms.MessageBox:Show", Chemin)
                ' Lines are read until the traced call appears or the stream ends; at the end the
                ' task returns Nothing and the assertion fails.
                Dim Lecture = Task.Run(Function()
                                           Dim Ligne As String
                                           Do
                                               Ligne = Programme.StandardOutput.ReadLine()
                                           Loop Until Ligne Is Nothing OrElse Ligne.Contains("ENTER: System.Windows.Forms.MessageBox:Show")
                                           Return Ligne
                                       End Function)
                ' After 30 seconds without the line, the kill below ends the program's output, so
                ' the reader task can finish and Result returns.
                Lecture.Wait(30000)
                Programme.Kill()
                Assert.Contains("Photo View n'a pas réussi à ouvrir le fichier ""notes.txt""", Lecture.Result)
            End Using
        Next
    End Sub

    <Fact>
    Sub BrowsingWrapsAroundAtBothEnds()
        Run(Sub()
                Dim F As Form1 = NouvelleForm1(Photos("a.png", "b.png", "c.png"))
                ' Left from index 0 wraps to the last picture, index 2.
                Raise(F, "KeyDown", New KeyEventArgs(Keys.Left))
                Assert.Equal(2, F.Index)
                Assert.Equal("Image 3 sur 3  -  Format: PNG  -  Nom: c", F.L_NomImage.Text)
                ' Up moves forward: from the last picture, index 2, it wraps to 0.
                Raise(F, "KeyDown", New KeyEventArgs(Keys.Up))
                Assert.Equal(0, F.Index)
                ' A left click at (10, 100) goes back from 0 to 2; the right click below goes
                ' forward from 2 to 0.
                Raise(F, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 10, 100, 0))
                Assert.Equal(2, F.Index)
                Raise(F, "MouseClick", New MouseEventArgs(MouseButtons.Right, 1, 10, 100, 0))
                Assert.Equal(0, F.Index)
                Assert.Equal("Image 1 sur 3  -  Format: PNG  -  Nom: a", F.L_NomImage.Text)
            End Sub)
    End Sub

    <Fact>
    Sub RotatingRewritesThePictureTurnedLeftThenRight()
        Run(Sub()
                Dim Chemin As String = Photos("a.png")(0)
                ' A red top-left pixel marks the orientation, so each turn can be traced through
                ' the saved file.
                Using Img As New Bitmap(Chemin)
                    Img.SetPixel(0, 0, Color.Red)
                    Img.Save(Chemin)
                End Using
                Dim F As Form1 = NouvelleForm1(Chemin)
                ' F10 turns the file left: 40 x 30 becomes 30 x 40, and the corner pixel (0, 0)
                ' lands at (0, 39), the bottom-left.
                Raise(F, "KeyDown", New KeyEventArgs(Keys.F10))
                Using Img As New Bitmap(Chemin)
                    Assert.Equal(New Size(30, 40), Img.Size)
                    Assert.Equal(Color.Red.ToArgb, Img.GetPixel(0, 39).ToArgb)
                End Using
                ' Turning right undoes it: 40 x 30 again, with red back at (0, 0).
                Raise(F.P_RotateRight, "Click", EventArgs.Empty)
                Using Img As New Bitmap(Chemin)
                    Assert.Equal(New Size(40, 30), Img.Size)
                    Assert.Equal(Color.Red.ToArgb, Img.GetPixel(0, 0).ToArgb)
                End Using

                ' A rotation that fails (the file went meanwhile) says so and leaves the window paintable
                IO.File.Delete(Chemin)
                ' With the file deleted, F10 must show a message beginning "Erreur: " instead of
                ' throwing.
                Assert.StartsWith("Erreur: ", Message(Sub() Raise(F, "KeyDown", New KeyEventArgs(Keys.F10))))
                ' DrawToBitmap paints the window, so an exception during painting would fail the
                ' test here.
                Using Img As New Bitmap(F.Width, F.Height)
                    F.DrawToBitmap(Img, New Rectangle(Point.Empty, F.Size))
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub DeletingMovesThePictureToTheTrashUnderAFreeNameAndShowsTheNext()
        Run(Sub()
                Dim Chemins As String() = Photos("a.png", "b.png")
                Dim F As Form1 = NouvelleForm1(Chemins)
                Dim Corbeille As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "Corbeille Photo View")
                IO.Directory.CreateDirectory(Corbeille)
                ' An existing a.png in the trash forces a free name, which the program builds as
                ' "0_a.png".
                IO.File.WriteAllText(IO.Path.Combine(Corbeille, "a.png"), "")
                ' The Delete key asks for confirmation; answering Yes moves the file and shows the
                ' next picture, leaving an album of 1.
                Message(Sub() Raise(F, "KeyDown", New KeyEventArgs(Keys.Delete)), DialogResult.Yes)
                Assert.False(IO.File.Exists(Chemins(0)))
                Assert.True(IO.File.Exists(IO.Path.Combine(Corbeille, "0_a.png")))
                Assert.Equal("Image 1 sur 1  -  Format: PNG  -  Nom: b", F.L_NomImage.Text)
                ' b.png meets no name clash in the trash, so it keeps its name, and the album
                ' becomes empty.
                Message(Sub() Raise(F.P_Suppr, "Click", EventArgs.Empty), DialogResult.Yes)
                Assert.True(IO.File.Exists(IO.Path.Combine(Corbeille, "b.png")))
                Assert.Equal(0, F.AlbumPhoto.Count)
                Assert.Equal("Aucune image", F.L_NomImage.Text)
            End Sub)
    End Sub

    <Fact>
    Sub FittingSizesTheWindowToThePictureAndResizingKeepsItsRatio()
        Run(Sub()
                Dim F As Form1 = NouvelleForm1(Photos("a.png"))
                ' A 40 x 30 picture is smaller than the menu: the window takes its least size
                Dim Taille As New Size(F.L_NomImage.Left + 400, F.L_NomImage.Left + 200)
                Assert.Equal(Taille, F.Size)
                F.Size = New Size(900, 700)
                ' ResizeEnd keeps the width of 900 and recomputes the height from the picture's
                ' ratio, giving 670 instead of 700.
                Raise(F, "ResizeEnd", EventArgs.Empty)
                Assert.Equal(New Size(900, 670), F.Size)
                ' O fits the window to the picture again, which for this picture means the least
                ' size.
                Raise(F, "KeyDown", New KeyEventArgs(Keys.O))
                Assert.Equal(Taille, F.Size)

                F = NouvelleForm1()
                Taille = F.Size
                ' With an empty album, O only answers "Aucune optimisation" and leaves the size
                ' alone.
                Assert.StartsWith("Aucune optimisation", Message(Sub() Raise(F, "KeyDown", New KeyEventArgs(Keys.O))))
                Assert.Equal(Taille, F.Size)
            End Sub)
    End Sub

    <Fact>
    Sub InformationShowsTheShownPictureAndItsButtonClosesIt()
        Run(Sub()
                Dim F As Form1 = NouvelleForm1(Photos("photo.png"))
                Dim Page As Photo_View.Information = Nothing
                Modal(Sub() Raise(F, "KeyDown", New KeyEventArgs(Keys.I)), Sub(Dialogue)
                                                                             Page = CType(Dialogue, Photo_View.Information)
                                                                             Page.Bt_Fermer.PerformClick()
                                                                         End Sub)
                Assert.Equal("Nom: photo.png", Page.L_Nom.Text)
                Assert.Equal("Format: PNG", Page.L_Format.Text)
                ' Photos always makes 40 x 30 pictures.
                Assert.Equal("Dimensions: 40 x 30 pixels", Page.L_Dimensions.Text)
                Assert.False(Page.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub TheWindowControlsMaximiseAndRestoreAndTheMenuShowsHints()
        Run(Sub()
                Dim F As Form1 = NouvelleForm1()
                ' The first click gives a borderless, maximised window; the second restores a
                ' sizable, normal one.
                Raise(F.P_Maximise, "Click", EventArgs.Empty)
                Assert.Equal(FormBorderStyle.None, F.FormBorderStyle)
                Assert.Equal(FormWindowState.Maximized, F.WindowState)
                Raise(F.P_Maximise, "Click", EventArgs.Empty)
                Assert.Equal(FormBorderStyle.Sizable, F.FormBorderStyle)
                Assert.Equal(FormWindowState.Normal, F.WindowState)
                ' Hovering a button shows its hint in L_NomImage, and leaving puts back "Aucune
                ' image".
                Raise(F.P_Diapo, "MouseEnter", EventArgs.Empty)
                Assert.StartsWith("Affiche le diaporama", F.L_NomImage.Text)
                Raise(F.P_Diapo, "MouseLeave", EventArgs.Empty)
                Assert.Equal("Aucune image", F.L_NomImage.Text)

                ' Moved away, the window glides back to the centre, each move made on its own thread:
                ' Windows Forms is told to refuse a change from any other. Shown in the test host,
                ' Form1 takes the host's own arguments for a picture, and its message is answered.
                Message(Sub() F.Show())
                ' With this check on, any change to the form from another thread throws.
                Control.CheckForIllegalCrossThreadCalls = True
                Try
                    F.Location = Point.Empty
                    ' Moved to the corner, the window starts gliding when ResizeEnd is raised.
                    Raise(F, "ResizeEnd", EventArgs.Empty)
                    Dim Ecran As Rectangle = Screen.PrimaryScreen.WorkingArea
                    ' On a working area 1920 wide, a window 500 wide would be centred at 710.
                    Dim Centre As New Point((Ecran.Width - F.Width) \ 2, (Ecran.Height - F.Height) \ 2)
                    Dim Limite As Date = Now.AddSeconds(10)
                    ' Messages are pumped so the glide's updates run, until the window is within 5
                    ' pixels of the centre or 10 seconds pass.
                    Do Until (Math.Abs(F.Left - Centre.X) <= 5 AndAlso Math.Abs(F.Top - Centre.Y) <= 5) OrElse Now > Limite
                        Application.DoEvents()
                    Loop
                    Assert.InRange(F.Left, Centre.X - 5, Centre.X + 5)
                    Assert.InRange(F.Top, Centre.Y - 5, Centre.Y + 5)
                Finally
                    ' The check is turned off again because later tests run on the same forms
                    ' thread.
                    Control.CheckForIllegalCrossThreadCalls = False
                    F.Close()
                End Try
            End Sub)
    End Sub
End Class
