''' <summary>
''' What the tests share: one thread for the forms (My.Forms' default instances belong to the thread
''' that makes them), the program's events raised as Windows Forms raises them, modal dialogs answered
''' from a timer, pictures made for a test, and the built program started as a user starts it.
''' </summary>
Module Ui
    Private ReadOnly Travaux As New Concurrent.BlockingCollection(Of Action)

    ''' <summary>The tests' home folder, which holds their desktop and the recorded wallpaper</summary>
    Public ReadOnly Maison As String = IO.Path.Combine(IO.Path.GetTempPath(), "PhotoViewTests" & Process.GetCurrentProcess.Id)

    Sub New()
        Environment.SetEnvironmentVariable("HOME", Maison)
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", IO.Path.Combine(Maison, "Bureau"))
        Dim Fil As New Threading.Thread(Sub()
                                            For Each Travail As Action In Travaux.GetConsumingEnumerable()
                                                Travail()
                                            Next
                                        End Sub) With {.IsBackground = True}
        Fil.SetApartmentState(Threading.ApartmentState.STA)
        Fil.Start()
    End Sub

    ''' <summary>Runs a test's body on the forms' thread and hands back its failure</summary>
    Sub Run(ByVal Corps As Action)
        Dim Faute As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim Fin As New Threading.ManualResetEventSlim
        Travaux.Add(Sub()
                        Try
                            Corps()
                        Catch ex As Exception
                            Faute = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                        End Try
                        Fin.Set()
                    End Sub)
        If Not Fin.Wait(20000) Then Throw New TimeoutException("The forms' thread did not finish the test")
        If Faute IsNot Nothing Then Faute.Throw()
    End Sub

    ''' <summary>Raises an event of a control or timer through its protected On... method</summary>
    Sub Raise(ByVal Cible As Object, ByVal Evenement As String, ByVal Args As EventArgs)
        Cible.GetType.GetMethod("On" & Evenement, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Cible, {Args})
    End Sub

    ''' <summary>Does Action while a timer hands each modal dialog that opens to Repondre</summary>
    Sub Modal(ByVal Action As Action, ByVal Repondre As Action(Of Form))
        Dim Repondus As New List(Of Form)
        Dim Minuteur As New Timer With {.Interval = 50}
        AddHandler Minuteur.Tick, Sub()
                                      For Each F As Form In Application.OpenForms
                                          If F.Modal AndAlso Not Repondus.Contains(F) Then
                                              Repondus.Add(F)
                                              Repondre(F)
                                              Exit For
                                          End If
                                      Next
                                  End Sub
        Minuteur.Start()
        Action()
        Minuteur.Dispose()
    End Sub

    ''' <summary>Does Action, answers the message boxes it opens, and returns the first one's text (Nothing if none opened)</summary>
    Function Message(ByVal Action As Action, Optional ByVal Reponse As DialogResult = DialogResult.OK) As String
        Dim Texte As String = Nothing
        Modal(Action, Sub(F)
                          If Texte Is Nothing Then Texte = CStr(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                          F.DialogResult = Reponse
                      End Sub)
        Return Texte
    End Function

    ''' <summary>Makes a new folder holding a 40 x 30 picture under each name given, and returns their paths</summary>
    Function Photos(ByVal ParamArray Noms As String()) As String()
        Dim Dossier As String = IO.Path.Combine(Maison, IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Dossier)
        Dim Chemins(Noms.Length - 1) As String
        For i As Integer = 0 To Noms.Length - 1
            Chemins(i) = IO.Path.Combine(Dossier, Noms(i))
            Using Img As New Bitmap(40, 30)
                Img.Save(Chemins(i), Imaging.ImageFormat.Png)
            End Using
        Next
        Return Chemins
    End Function

    ''' <summary>A new Form1 as the program makes it (My.Forms' default instance), showing the first picture given</summary>
    Function NouvelleForm1(ByVal ParamArray Album As String()) As Form1
        Photo_View.My.MyProject.Forms.Form1 = Nothing
        Dim F As Form1 = Photo_View.My.MyProject.Forms.Form1
        F.AlbumPhoto.AddRange(Album)
        If Album.Length > 0 Then F.AfficherImage(Album(0))
        Return F
    End Function

    ''' <summary>Starts the built program under this display with mono's own options and a picture's path, from the folder given (else this one)</summary>
    Function Lancer(ByVal Options As String, ByVal Chemin As String, Optional ByVal Dossier As String = "") As Process
        Dim Programme As String = GetType(Photo_View.Form1).Assembly.Location
        Return Process.Start(New ProcessStartInfo("mono", Options & " """ & Programme & """ """ & Chemin & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Dossier})
    End Function
End Module
