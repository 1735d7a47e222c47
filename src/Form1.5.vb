' Handles the main player window's keyboard shortcuts, its seek bar and several menu commands,
' most of which act on the embedded Windows Media Player control AxWindowsMediaPlayer1. Timer7
' copies the media's length and position into GunaMetroTrackBar1, and the bar's Scroll handler
' writes the user's choice back to the player, so both handlers share the bar's Value and Maximum.
' The online commands first ping a public host, and some also download a status text file; each
' network failure lands in a Catch that shows a French offline or server message. volumenoir
' paints a fixed set of menu items in a dark theme.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Windows.Media.Animation
Imports System.Windows.Media.Effects
Imports System.Windows.Threading
Imports GoogleCast
Imports QRCoder
Imports WMPLib
Imports FilterBlur
Imports FilterBlur.CompositionFilters
Imports System.Drawing.Imaging
Imports hlsLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ElseIf chain stops at the first key that matches. KeyData includes the modifier flags,
    ''' so a test such as Keys.F3 matches only the bare key. Keys that match no branch fall through
    ''' to the empty Else and do nothing.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F2 Then
            Try
                ' Ping throws when the host can't be reached at network level. That exception
                ' lands in the outer Catch and is reported as no internet. A plain False result
                ' shows the same message.
                If My.Computer.Network.Ping("www.google.com") Then
                    Try
                        ' The status file is fetched here only to see whether the server answers,
                        ' because its text is never compared. checkupdate therefore runs whenever
                        ' the download succeeds. A failure in the download or in checkupdate is
                        ' caught just below and shows the server-unavailable message.
                        Dim WR As New Net.WebClient
                        Dim Stock As String = WR.DownloadString("http://status.player.example/player/server%20temps.txt")
                        checkupdate()
                    Catch ex As Exception
                        MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
                    End Try
                Else
                    MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End Try
        ElseIf e.KeyData = Keys.F11 Then
            ' F11 calls plaine2 directly, with no network check first.
            plaine2()
        ElseIf e.KeyData = Keys.F1 Then
            Try
                ' A successful download of the status file is the only condition for opening the
                ' site in the default browser. If the download fails or the browser can't be
                ' launched, the user sees the offline message, even when the real cause was the
                ' server.
                Dim WR As New Net.WebClient
                Dim Stock As String = WR.DownloadString("http://status.player.example/player/server%20temps.txt")
                System.Diagnostics.Process.Start("https://www.player.example/")
            Catch ex As Exception
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End Try
        ElseIf e.KeyData = Keys.F3 Then
            ' The current volume is read through its string form into volumep, lowered by one and
            ' written back. Label1 then shows the control's own value after the write, not
            ' volumep. For example, a volume of 40 becomes 39 and the label reads "volume: 39%".
            volumep = AxWindowsMediaPlayer1.settings.volume.ToString
            volumep -= 1
            AxWindowsMediaPlayer1.settings.volume = volumep
            Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
            ' The mute picture appears only when the volume reaches exactly 0. The two volume-up
            ' branches below hide it again.
            If AxWindowsMediaPlayer1.settings.volume = 0 Then
                PictureBox8.Show()
            End If
        ElseIf e.KeyData = Keys.F4 Then
            ' F4 mirrors F3 but adds one, so a volume of 39 goes back to 40. It always hides the
            ' mute picture, even when the volume was not 0.
            volumep = AxWindowsMediaPlayer1.settings.volume.ToString
            volumep += 1
            AxWindowsMediaPlayer1.settings.volume = volumep
            Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
            PictureBox8.Hide()
        ElseIf e.Shift = True And e.KeyCode = Keys.F3 Then
            volumep = AxWindowsMediaPlayer1.settings.volume.ToString
            volumep += 1
            AxWindowsMediaPlayer1.settings.volume = volumep
            Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
            PictureBox8.Hide()
        ElseIf e.KeyData = Keys.Space And AxWindowsMediaPlayer1.playState = 2 Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            ' The Play and Pause menu items and PictureBox7/PictureBox4 are switched together, so
            ' the menu and the on-screen button always show the action that is still available.
            PlayToolStripMenuItem1.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            PictureBox7.Hide()
            PictureBox4.Show()
        ElseIf e.KeyData = Keys.Space And AxWindowsMediaPlayer1.playState = 3 Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PlayToolStripMenuItem1.Enabled = True
            PauseToolStripMenuItem.Enabled = False
            PictureBox7.Show()
            PictureBox4.Hide()
        ElseIf e.KeyData = Keys.Escape Then
            ' Escape only leaves full screen. It does not change the playback state.
            AxWindowsMediaPlayer1.fullScreen = False
        ElseIf e.KeyData = Keys.F12 Then
            ' F12 opens the same raccourci dialog as the menu command, and it is modal.
            raccourci.ShowDialog()
        Else
        End If

    End Sub
    ''' <summary>
    ''' Gives the ten A10–A100 items and ToolStripMenuItem2 through ToolStripMenuItem101 a dark grey
    ''' background of RGB 64,64,64. It only sets colours, so calling it again leaves the same
    ''' result.
    ''' </summary>
    Public Sub volumenoir()
        A10ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A20ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A30ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A40ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A50ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A60ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A70ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A80ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A90ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        A100ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem2.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem3.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem4.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem5.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem6.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem7.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem8.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem9.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem10.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem11.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem12.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem13.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem14.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem15.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem16.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem17.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem18.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem19.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem20.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem21.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem22.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem23.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem24.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem25.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem26.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem27.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem28.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem29.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem30.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem31.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem32.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem33.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem34.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem35.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem36.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem37.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem38.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem39.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem40.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem41.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem42.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem43.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem44.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem45.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem46.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem47.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem48.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem49.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem50.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem51.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem52.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem53.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem54.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem55.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem56.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem57.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem58.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem59.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem60.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem61.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem62.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem63.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem64.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem65.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem66.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem67.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem68.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem69.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem70.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem71.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem72.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem73.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem74.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem75.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem76.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem77.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem78.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem79.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem80.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem81.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem82.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem83.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem84.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem85.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem86.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem87.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem88.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem89.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem90.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem91.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem92.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem93.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem94.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem95.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem96.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem97.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem98.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem99.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem100.BackColor = Color.FromArgb(64, 64, 64)
        ToolStripMenuItem101.BackColor = Color.FromArgb(64, 64, 64)
        ' The same items get white text so it stays readable on the dark background set above.
        A10ToolStripMenuItem.ForeColor = Color.White
        A20ToolStripMenuItem.ForeColor = Color.White
        A30ToolStripMenuItem.ForeColor = Color.White
        A40ToolStripMenuItem.ForeColor = Color.White
        A50ToolStripMenuItem.ForeColor = Color.White
        A60ToolStripMenuItem.ForeColor = Color.White
        A70ToolStripMenuItem.ForeColor = Color.White
        A80ToolStripMenuItem.ForeColor = Color.White
        A90ToolStripMenuItem.ForeColor = Color.White
        A100ToolStripMenuItem.ForeColor = Color.White
        ToolStripMenuItem2.ForeColor = Color.White
        ToolStripMenuItem3.ForeColor = Color.White
        ToolStripMenuItem4.ForeColor = Color.White
        ToolStripMenuItem5.ForeColor = Color.White
        ToolStripMenuItem6.ForeColor = Color.White
        ToolStripMenuItem7.ForeColor = Color.White
        ToolStripMenuItem8.ForeColor = Color.White
        ToolStripMenuItem9.ForeColor = Color.White
        ToolStripMenuItem10.ForeColor = Color.White
        ToolStripMenuItem11.ForeColor = Color.White
        ToolStripMenuItem12.ForeColor = Color.White
        ToolStripMenuItem13.ForeColor = Color.White
        ToolStripMenuItem14.ForeColor = Color.White
        ToolStripMenuItem15.ForeColor = Color.White
        ToolStripMenuItem16.ForeColor = Color.White
        ToolStripMenuItem17.ForeColor = Color.White
        ToolStripMenuItem18.ForeColor = Color.White
        ToolStripMenuItem19.ForeColor = Color.White
        ToolStripMenuItem20.ForeColor = Color.White
        ToolStripMenuItem21.ForeColor = Color.White
        ToolStripMenuItem22.ForeColor = Color.White
        ToolStripMenuItem23.ForeColor = Color.White
        ToolStripMenuItem24.ForeColor = Color.White
        ToolStripMenuItem25.ForeColor = Color.White
        ToolStripMenuItem26.ForeColor = Color.White
        ToolStripMenuItem27.ForeColor = Color.White
        ToolStripMenuItem28.ForeColor = Color.White
        ToolStripMenuItem29.ForeColor = Color.White
        ToolStripMenuItem30.ForeColor = Color.White
        ToolStripMenuItem31.ForeColor = Color.White
        ToolStripMenuItem32.ForeColor = Color.White
        ToolStripMenuItem33.ForeColor = Color.White
        ToolStripMenuItem34.ForeColor = Color.White
        ToolStripMenuItem35.ForeColor = Color.White
        ToolStripMenuItem36.ForeColor = Color.White
        ToolStripMenuItem37.ForeColor = Color.White
        ToolStripMenuItem38.ForeColor = Color.White
        ToolStripMenuItem39.ForeColor = Color.White
        ToolStripMenuItem40.ForeColor = Color.White
        ToolStripMenuItem41.ForeColor = Color.White
        ToolStripMenuItem42.ForeColor = Color.White
        ToolStripMenuItem43.ForeColor = Color.White
        ToolStripMenuItem44.ForeColor = Color.White
        ToolStripMenuItem45.ForeColor = Color.White
        ToolStripMenuItem46.ForeColor = Color.White
        ToolStripMenuItem47.ForeColor = Color.White
        ToolStripMenuItem48.ForeColor = Color.White
        ToolStripMenuItem49.ForeColor = Color.White
        ToolStripMenuItem50.ForeColor = Color.White
        ToolStripMenuItem51.ForeColor = Color.White
        ToolStripMenuItem52.ForeColor = Color.White
        ToolStripMenuItem53.ForeColor = Color.White
        ToolStripMenuItem54.ForeColor = Color.White
        ToolStripMenuItem55.ForeColor = Color.White
        ToolStripMenuItem56.ForeColor = Color.White
        ToolStripMenuItem57.ForeColor = Color.White
        ToolStripMenuItem58.ForeColor = Color.White
        ToolStripMenuItem59.ForeColor = Color.White
        ToolStripMenuItem60.ForeColor = Color.White
        ToolStripMenuItem61.ForeColor = Color.White
        ToolStripMenuItem62.ForeColor = Color.White
        ToolStripMenuItem63.ForeColor = Color.White
        ToolStripMenuItem64.ForeColor = Color.White
        ToolStripMenuItem65.ForeColor = Color.White
        ToolStripMenuItem66.ForeColor = Color.White
        ToolStripMenuItem67.ForeColor = Color.White
        ToolStripMenuItem68.ForeColor = Color.White
        ToolStripMenuItem69.ForeColor = Color.White
        ToolStripMenuItem70.ForeColor = Color.White
        ToolStripMenuItem71.ForeColor = Color.White
        ToolStripMenuItem72.ForeColor = Color.White
        ToolStripMenuItem73.ForeColor = Color.White
        ToolStripMenuItem74.ForeColor = Color.White
        ToolStripMenuItem75.ForeColor = Color.White
        ToolStripMenuItem76.ForeColor = Color.White
        ToolStripMenuItem77.ForeColor = Color.White
        ToolStripMenuItem78.ForeColor = Color.White
        ToolStripMenuItem79.ForeColor = Color.White
        ToolStripMenuItem80.ForeColor = Color.White
        ToolStripMenuItem81.ForeColor = Color.White
        ToolStripMenuItem82.ForeColor = Color.White
        ToolStripMenuItem83.ForeColor = Color.White
        ToolStripMenuItem84.ForeColor = Color.White
        ToolStripMenuItem85.ForeColor = Color.White
        ToolStripMenuItem86.ForeColor = Color.White
        ToolStripMenuItem87.ForeColor = Color.White
        ToolStripMenuItem88.ForeColor = Color.White
        ToolStripMenuItem89.ForeColor = Color.White
        ToolStripMenuItem90.ForeColor = Color.White
        ToolStripMenuItem91.ForeColor = Color.White
        ToolStripMenuItem92.ForeColor = Color.White
        ToolStripMenuItem93.ForeColor = Color.White
        ToolStripMenuItem94.ForeColor = Color.White
        ToolStripMenuItem95.ForeColor = Color.White
        ToolStripMenuItem96.ForeColor = Color.White
        ToolStripMenuItem97.ForeColor = Color.White
        ToolStripMenuItem98.ForeColor = Color.White
        ToolStripMenuItem99.ForeColor = Color.White
        ToolStripMenuItem100.ForeColor = Color.White
        ToolStripMenuItem101.ForeColor = Color.White

    End Sub

    ''' <summary>
    ''' Opens Form93 modally, so the main window waits until that form is closed.
    ''' </summary>
    Private Sub AjoutéUnMarqueurToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutéUnMarqueurToolStripMenuItem.Click

        Form93.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keeps the seek bar in step with the player while media is paused or playing. The bar is
    ''' reset to 0 in every other state, for example when stopped or with nothing loaded.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        If AxWindowsMediaPlayer1.playState = 3 Or AxWindowsMediaPlayer1.playState = 2 Then
            ' The length is rounded and padded by one second, so that the rounded position set on
            ' the next line stays within the range. For example, a length of 125.4 s gives a
            ' Maximum of CInt(126.4) = 126. A position of 125.4 s then gives a Value of 125, which
            ' fits.
            GunaMetroTrackBar1.Maximum = CInt(AxWindowsMediaPlayer1.currentMedia.duration + 1)
            ' The position is in seconds, like the Maximum, so one step of the bar equals one
            ' second of media.
            GunaMetroTrackBar1.Value = CInt(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
            ' volume1 runs on every tick, but only in the paused and playing states.
            volume1()
        Else
            GunaMetroTrackBar1.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Called when the user drags the bar. The bar's Value is treated as seconds and sent to the
    ''' player as the new position.
    ''' </summary>
    Private Sub GunaMetroTrackBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles GunaMetroTrackBar1.Scroll
        If AxWindowsMediaPlayer1.playState = 3 Or AxWindowsMediaPlayer1.playState = 2 Then
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = GunaMetroTrackBar1.Value
            ' The Maximum is recalculated from the current media after the seek, using the same
            ' padding as the timer, so the two handlers agree on the range.
            GunaMetroTrackBar1.Maximum = CInt(AxWindowsMediaPlayer1.currentMedia.duration + 1)
        Else
            ' With no paused or playing media, any drag is undone by snapping the bar back to 0.
            GunaMetroTrackBar1.Value = 0
        End If
    End Sub

    Private Sub RaccourciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RaccourciToolStripMenuItem.Click
        ' Opens the same shortcuts dialog that F12 opens.
        raccourci.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only the ping is checked here, not the service's status file. A False result shows the offline message.
    ''' </summary>
    Private Sub LançerEbookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LançerEbookToolStripMenuItem.Click
        Try
            If My.Computer.Network.Ping("www.google.com") Then
                ' The e-book form is shown modelessly, then the main window is hidden. Nothing in
                ' this handler shows the main window again.
                e_books.Show()
                Me.Hide()
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub TestToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles TestToolStripMenuItem.Click
        ' Opens the test form modally.
        test.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the Drive dialog only when the ping succeeds, the status file downloads and its
    ''' content is not flagged as 1. Each failure has its own message.
    ''' </summary>
    Private Sub DriveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DriveToolStripMenuItem.Click
        Try
            If My.Computer.Network.Ping("www.google.com") Then
                Try
                    Dim WR As New Net.WebClient
                    Dim Stock As String = WR.DownloadString("http://status.player.example/player/server%20temps.txt")
                    ' The String is compared with the Integer 1 by converting the text to a
                    ' number. So "1" marks the server as unavailable, and any other number lets
                    ' the dialog open. Text that can't be converted throws, and the inner Catch
                    ' handles it.
                    If Stock = 1 Then
                        MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
                    Else
                        Drive.ShowDialog()
                    End If
                Catch ex As Exception
                    ' This handler uses Exclamation when the download or conversion fails and
                    ' Critical when the server flags itself as down, so the two cases can be told
                    ' apart even though the text is the same.
                    MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Exclamation)
                End Try
            Else
                ' A False ping result and a ping exception (caught below) show the same offline
                ' message.
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub
End Class
