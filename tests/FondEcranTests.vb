''' <summary>
''' The wallpaper, through Form1's button and FondEcran as the program joins them, on the stand-in of
''' user32.dll (stubs/user32.c), which records the wallpaper in the home folder's .wallpaper.
''' </summary>
Public Class FondEcranTests

    <Fact>
    Sub TheWallpaperButtonAnsweredYesSetsTheShownPicture()
        Run(Sub()
                Dim Chemin As String = Photos("a.png")(0)
                Dim F As Form1 = NouvelleForm1(Chemin)
                Assert.StartsWith("Voullez-vous définir cette image", Message(Sub() Raise(F.P_FondEcran, "Click", EventArgs.Empty), DialogResult.Yes))
                Assert.Equal(Chemin & vbLf, IO.File.ReadAllText(IO.Path.Combine(Maison, ".wallpaper")))
            End Sub)
    End Sub
End Class
