''' <summary>
''' Sets up and runs a slideshow over Form1's AlbumPhoto list, and drives Form1's window and
''' displayed image from this settings form. P_Play toggles the show: starting it locks the
''' settings, styles Form1 according to the slideshow type, and enables Timer_Diaporama, which
''' advances IndexDiapo on each tick and writes it back to Form1.Index. Timer_Logo alternates
''' P_Play's image on each tick, using Fait as the phase and DiaporamaEnCours to pick the image
''' pair. Closing the form stops the timer and restores Form1 to a sizable, normal, centred window.
''' </summary>
Public Class Diaporama

    Dim Fait As Boolean
    Public CouleurFond As Color

    Private Sub Diaporama_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting these indices raises their SelectedIndexChanged handlers, so the transition and
        ' start combos are adjusted here too; the start combo is set last, so its value 0 is the
        ' one that stays.
        CB_TypeDiaporama.SelectedIndex = 0
        CB_TypeLecture.SelectedIndex = 1
        CB_TypeDemarrage.SelectedIndex = 0
        Fait = False
        Timer_Logo.Enabled = True
        P_Play.BackgroundImage = My.Resources._120
        DiaporamaEnCours = False
        CouleurFond = Color.Black
    End Sub

    Private Sub CB_TypeDiaporama_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TypeDiaporama.SelectedIndexChanged
        ' Only type 0 allows the background colour and a chosen transition; other types force
        ' transition index 1, so the Fondu form is never shown for them.
        If CB_TypeDiaporama.SelectedIndex <> 0 Then
            Bt_Couleur.Enabled = False
            CB_TypeTransition.Enabled = False
            CB_TypeTransition.SelectedIndex = 1
        Else
            Bt_Couleur.Enabled = True
            CB_TypeTransition.Enabled = True
            CB_TypeTransition.SelectedIndex = 0
        End If
    End Sub

    Private Sub Timer_Logo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Logo.Tick
        ' Fait flips on every tick, so P_Play switches between two images of the pair chosen by
        ' DiaporamaEnCours.
        If Fait = True Then
            If Not DiaporamaEnCours Then
                P_Play.BackgroundImage = My.Resources._120
            Else
                P_Play.BackgroundImage = My.Resources._53
            End If
            Fait = False
        Else
            If Not DiaporamaEnCours Then
                P_Play.BackgroundImage = My.Resources._121
            Else
                P_Play.BackgroundImage = My.Resources._54
            End If
            Fait = True
        End If
    End Sub

    Public Sub ControlDisable()

        CB_TypeDemarrage.Enabled = False
        CB_TypeDiaporama.Enabled = False
        CB_TypeLecture.Enabled = False
        CB_TypeTransition.Enabled = False
        NUD_DureeTransition.Enabled = False
        Bt_Couleur.Enabled = False

    End Sub

    Public Sub ControlEnable()
        CB_TypeDiaporama.Enabled = True
        ' Enabling again reapplies the type rule, which resets CB_TypeTransition to its default
        ' and discards any earlier transition choice.
        If CB_TypeDiaporama.SelectedIndex <> 0 Then
            Bt_Couleur.Enabled = False
            CB_TypeTransition.Enabled = False
            CB_TypeTransition.SelectedIndex = 1
        Else
            Bt_Couleur.Enabled = True
            CB_TypeTransition.Enabled = True
            CB_TypeTransition.SelectedIndex = 0
        End If
        NUD_DureeTransition.Enabled = True
        CB_TypeLecture.Enabled = True
        CB_TypeDemarrage.Enabled = True
    End Sub

    Private Sub P_Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Play.Click

        If Not DiaporamaEnCours Then
            Try
                ' Any exception from focusing Form1 is ignored so the slideshow still starts.
                Form1.Focus()
                Form1.Activate()
            Catch ex As Exception

            End Try

            DiaporamaEnCours = True
            ControlDisable()
            If CB_TypeDiaporama.SelectedIndex = 0 Then
                Form1.FormBorderStyle = FormBorderStyle.None
                Form1.WindowState = FormWindowState.Maximized
                Form1.BackColor = CouleurFond
            Else
                Form1.FormBorderStyle = FormBorderStyle.Sizable
                Form1.WindowState = FormWindowState.Normal
                Form1.BackColor = Color.White
            End If
            ' The numeric value is in seconds, so 2.5 gives a 2500 ms interval.
            Timer_Diaporama.Interval = CInt(NUD_DureeTransition.Value * 1000)
            ' Start 0 resumes from Form1's current image; -1 makes the first tick show index 0.
            If CB_TypeDemarrage.SelectedIndex = 0 Then
                IndexDiapo = Form1.Index
            Else
                IndexDiapo = -1
            End If
            Timer_Diaporama.Enabled = True
        Else
            DiaporamaEnCours = False
            ControlEnable()
            Timer_Diaporama.Enabled = False
        End If
    End Sub


    Private Sub Bt_Couleur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Couleur.Click
        Dim Couleur As DialogResult
        Couleur = ColorDialog.ShowDialog
        If Couleur = Windows.Forms.DialogResult.OK Then
            CouleurFond = ColorDialog.Color
            P_Couleur.BackColor = CouleurFond
        End If

    End Sub
    Dim IndexDiapo As Integer

    Public DiaporamaEnCours As Boolean
    Private Sub Timer_Diaporama_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Diaporama.Tick
        ' Example with 3 photos and a start of -1: ticks show 0, 1 and 2; the next tick takes the
        ' else branch. Play mode 0 then stops, while modes 1 and 2 restart at 0.
        If IndexDiapo < Form1.AlbumPhoto.Count - 1 Then
            If CB_TypeLecture.SelectedIndex = 2 Then
                ' Next(0, Count) returns 0 to Count-1. Drawing the last index sends the next tick
                ' to the else branch, where the index restarts at 0.
                Dim hasard As New Random
                IndexDiapo = hasard.Next(0, Form1.AlbumPhoto.Count)
            Else
                IndexDiapo = IndexDiapo + 1
            End If
            ' The Fondu form stays open while AfficherImage and Refresh run, then it is closed,
            ' but only for slideshow type 0 with transition 0.
            If CB_TypeDiaporama.SelectedIndex = 0 And CB_TypeTransition.SelectedIndex = 0 Then Fondu.Show()
            Form1.AfficherImage(Form1.AlbumPhoto.Item(IndexDiapo))
            Form1.Refresh()
            If CB_TypeDiaporama.SelectedIndex = 0 And CB_TypeTransition.SelectedIndex = 0 Then Fondu.Close()
        Else
            ' With an empty album, Count - 1 is -1, so this branch is reached every tick. In modes
            ' 1 and 2 nothing is shown and the timer keeps running.
            If (Form1.AlbumPhoto.Count > 0) And ((CB_TypeLecture.SelectedIndex = 1) Or CB_TypeLecture.SelectedIndex = 2) Then
                IndexDiapo = 0
                If CB_TypeDiaporama.SelectedIndex = 0 And CB_TypeTransition.SelectedIndex = 0 Then Fondu.Show()
                Form1.AfficherImage(Form1.AlbumPhoto.Item(IndexDiapo))
                Form1.Refresh()
                If CB_TypeDiaporama.SelectedIndex = 0 And CB_TypeTransition.SelectedIndex = 0 Then Fondu.Close()
            Else
                If CB_TypeLecture.SelectedIndex = 0 Then
                    Timer_Diaporama.Enabled = False
                    ' The final index is stored before the message box blocks and the form closes.
                    Form1.Index = IndexDiapo
                    MsgBox("Fin du diaporama de l'album photo.", vbOKOnly + vbInformation, " ")
                    Me.Close()
                End If
            End If
        End If
        ' This runs on every tick, including after the stop branch, so Form1.Index always follows
        ' the slideshow position.
        Form1.Index = IndexDiapo
    End Sub

    Private Sub Diaporama_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stopping the timer here keeps ticks from driving Form1 after this form has closed.
        Timer_Diaporama.Enabled = False
        Form1.FormBorderStyle = FormBorderStyle.Sizable
        Form1.WindowState = FormWindowState.Normal
        Form1.Calcul_CenterScreen()
    End Sub

    Private Sub P_Play_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Play.MouseEnter
        ToolTip.Show("Pour quitter le diaporama, appuyer sur la touche ""Echap""", P_Info, 2000)
    End Sub

    Private Sub P_Suppr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Suppr.Click
        Me.Close()
    End Sub

    Private Sub P_Suppr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Suppr.MouseEnter
        P_Suppr.BackgroundImage = My.Resources.close
    End Sub

    Private Sub P_Suppr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Suppr.MouseLeave
        P_Suppr.BackgroundImage = My.Resources.close2
    End Sub

    Private Sub CB_TypeLecture_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TypeLecture.SelectedIndexChanged
        ' Play mode 0 stops at the last photo, so it defaults to starting from the beginning; the
        ' looping modes default to the current image.
        If CB_TypeLecture.SelectedIndex = 0 Then
            CB_TypeDemarrage.SelectedIndex = 1
        Else
            CB_TypeDemarrage.SelectedIndex = 0
        End If
    End Sub
End Class
