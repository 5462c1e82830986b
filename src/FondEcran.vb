Public Class FondEcran

    Private Declare Auto Function SystemParametersInfo Lib "user32.dll" ( _
        ByVal uAction As Int32, _
        ByVal uParam As Int32, _
        ByVal lpvParam As String, _
        ByVal fuWinIni As Int32) As Int32

    Private Const SPI_SETDESKWALLPAPER = 20 'notifie windows que le fond 
    Private Const SPIF_UPDATEINIFILE = &H1 'ecrit les informations dans le fichier ini
    Private Const SPIF_SENDWININICHANGE = &H2 'prévient les autres process de la modif.

    Public Shared Sub Changer(ByVal Path As String)
        Try
            SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, Path, SPIF_SENDWININICHANGE Or SPIF_UPDATEINIFILE)
        Catch ex As Exception
            MsgBox("Erreur lors du changement du fond d'écran: " & ex.Message)
        End Try
    End Sub
End Class
