''' <summary>
''' The slideshow, through Diaporama and Fondu as Form1 opens them and the ticks of their timer.
''' </summary>
Public Class DiaporamaTests

    <Fact>
    Sub NormalPlayShowsEachPictureThenEndsAndLoopPlayStartsAgain()
        Run(Sub()
                Dim F As Form1 = NouvelleForm1(Photos("a.png", "b.png", "c.png"))
                Raise(F, "KeyDown", New KeyEventArgs(Keys.Right))
                Raise(F, "KeyDown", New KeyEventArgs(Keys.D))
                Dim D As Diaporama = Photo_View.My.MyProject.Forms.Diaporama
                ' Normal play starts at the start of the album
                D.CB_TypeLecture.SelectedIndex = 0
                Raise(D.P_Play, "Click", EventArgs.Empty)
                Assert.Equal(FormWindowState.Maximized, F.WindowState)
                For i As Integer = 1 To 3
                    Raise(D.Timer_Diaporama, "Tick", EventArgs.Empty)
                    Assert.StartsWith("Image " & i & " sur 3", F.L_NomImage.Text)
                Next
                Assert.Contains("Fin du diaporama", Message(Sub() Raise(D.Timer_Diaporama, "Tick", EventArgs.Empty)))
                Assert.True(D.IsDisposed)
                Assert.Equal(FormBorderStyle.Sizable, F.FormBorderStyle)
                Assert.Equal(FormWindowState.Normal, F.WindowState)

                ' Loop play, the dialog's default, goes on from the last picture to the first
                Raise(F, "KeyDown", New KeyEventArgs(Keys.D))
                D = Photo_View.My.MyProject.Forms.Diaporama
                Raise(D.P_Play, "Click", EventArgs.Empty)
                Raise(D.Timer_Diaporama, "Tick", EventArgs.Empty)
                Assert.Equal(0, F.Index)
                Raise(D.P_Suppr, "Click", EventArgs.Empty)
                Assert.True(D.IsDisposed)
            End Sub)
    End Sub
End Class
