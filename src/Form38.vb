' Hosts a WebView2 browser with its context menu and shortcut keys turned off; closing returns it
' to a home page and, when flagged, resumes Form25's player.
Imports System.ComponentModel

Public Class Form38
    ''' <summary>
    ''' Set to 1 elsewhere so that closing resumes Form25's player; closing puts it back to 0 so
    ''' this happens once per setting.
    ''' </summary>
    Public opentomusique As Integer = 0
    Private Sub WebView21_SourceChanged(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2SourceChangedEventArgs) Handles WebView21.SourceChanged
        Try
            ' Runs on every navigation, so the settings are applied again for each page.
            WebView21.CoreWebView2.Settings.AreDefaultContextMenusEnabled = False
            WebView21.CoreWebView2.Settings.AreBrowserAcceleratorKeysEnabled = False
        Catch ex As Exception
            WebView21.CoreWebView2.Settings.AreDefaultContextMenusEnabled = False
            WebView21.CoreWebView2.Settings.AreBrowserAcceleratorKeysEnabled = False
        End Try
    End Sub

    Private Sub Form38_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        WebView21.Source = New Uri("https://homepage.example/", UriKind.Absolute)
        If (opentomusique = 1) Then
            opentomusique = 0
            Form25.AxWindowsMediaPlayer1.Ctlcontrols.play()
            ' Swaps Form25's two pictures to match playback having resumed.
            Form25.PictureBox1.Hide()
            Form25.PictureBox2.Show()
        Else
        End If
    End Sub

End Class
