Public Class Fondu
    Dim Vitesse As Double = 0.02

    Private Sub Fondu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Diaporama.CouleurFond 'Noir
        ' Load comes before the form is shown, so it is shown here, still at the designer's
        ' Opacity 0, for the fade to be seen. With Vitesse at 0.02 there are about 50 steps of 2
        ' ms, so at least 100 ms that block the UI thread.
        Me.Show()
        For o As Double = 0 To 1 Step Vitesse
            System.Threading.Thread.Sleep(2)
            Me.Opacity = o
        Next
    End Sub

    Private Sub Fondu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For o As Double = 1 To 0 Step -Vitesse
            System.Threading.Thread.Sleep(2)
            Me.Opacity = o
        Next
    End Sub

    Private Sub Fondu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Stopped before closing so that no tick runs during the close.
            Diaporama.Timer_Diaporama.Enabled = False 'désactive le timer
            Diaporama.Close() 'ferme le Diaporama
            Me.Close()
        End If
    End Sub
End Class
