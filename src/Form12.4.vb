' Drives a folder-based MP3 player built on a Windows Media Player control: menus and buttons set
' volume, play, pause, stop and seek, and two folder loaders fill ListBox1 and the mp3s array in
' the same order. The shared index ties ListBox1, mp3s and the current media together, so the
' advance routines step index on media end and the selection routines copy ListBox1.SelectedIndex
' into it. The playlist menus check that dosplaylist holds at least one subfolder before opening
' their dialogs. Import unpacks a zip once to read its name and then extracts it again on
' BackgroundWorker1. The closing handlers gate exit on shared flags, write the history list back
' to disk and write 0 to lançer.
Imports System.IO
Imports System.IO.Compression
Imports WMPLib
Partial Public Class Form12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Started only after a folder has loaded at least one MP3; its Tick handler is declared
    ''' elsewhere in the class.
    ''' </summary>
    Friend WithEvents Timer1 As Timer

    ''' <summary>
    ''' Playlist name read from an imported zip's nom.txt; it is set on the UI thread before
    ''' RunWorkerAsync, and BackgroundWorker1_DoWork reads it to build its target folder.
    ''' </summary>
    Dim nom As String
    ''' <summary>
    ''' Scratch value for the volume buttons, holding the current volume while it is stepped by one.
    ''' </summary>
    Public volumep As Integer
    ''' <summary>
    ''' Full paths of the MP3s in the chosen folder, in the same order as the names added to
    ''' ListBox1, so a list position is also an array index.
    ''' </summary>
    Public mp3s() As String
    ''' <summary>
    ''' Position of the current track in both mp3s and ListBox1; the advance and selection routines
    ''' keep it inside 0 to mp3s.Length - 1.
    ''' </summary>
    Public index As Integer
    ''' <summary>
    ''' This handler and the twelve after it each set a fixed volume equal to the item number minus
    ''' one (item 89 gives 88, item 101 gives 100), hide the mute picture and show the new level in
    ''' Label1.
    ''' </summary>
    Private Sub ToolStripMenuItem89_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem89.Click
        AxWindowsMediaPlayer1.settings.volume = 88
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem90_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem90.Click
        AxWindowsMediaPlayer1.settings.volume = 89
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem91_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem91.Click
        AxWindowsMediaPlayer1.settings.volume = 90
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem92_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem92.Click
        AxWindowsMediaPlayer1.settings.volume = 91
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem93_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem93.Click
        AxWindowsMediaPlayer1.settings.volume = 92
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem94_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem94.Click
        AxWindowsMediaPlayer1.settings.volume = 93
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem95_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem95.Click
        AxWindowsMediaPlayer1.settings.volume = 94
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem96_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem96.Click
        AxWindowsMediaPlayer1.settings.volume = 95
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem97_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem97.Click
        AxWindowsMediaPlayer1.settings.volume = 96
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem98_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem98.Click
        AxWindowsMediaPlayer1.settings.volume = 97
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem99_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem99.Click
        AxWindowsMediaPlayer1.settings.volume = 98
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem100_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem100.Click
        AxWindowsMediaPlayer1.settings.volume = 99
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem101_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem101.Click
        AxWindowsMediaPlayer1.settings.volume = 100
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Steps the volume down by one. The control's volume is read back through ToString and
    ''' converted to Integer on assignment. Once the result reaches 0 the mute picture is shown, so
    ''' the user can click it to restore sound.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString
        volumep -= 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        If AxWindowsMediaPlayer1.settings.volume = 0 Then
            PictureBox6.Show()
        End If
    End Sub

    ''' <summary>
    ''' Steps the volume up by one and always hides the mute picture, because any level above zero
    ''' counts as unmuted here.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString
        volumep += 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        PictureBox6.Hide()
    End Sub

    ''' <summary>
    ''' Sets the player's mute flag without changing its volume, so Label1 keeps showing the old
    ''' percentage while muted.
    ''' </summary>
    Private Sub VolumeMuteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VolumeMuteToolStripMenuItem.Click
        AxWindowsMediaPlayer1.settings.mute = True
        PictureBox6.Show()
    End Sub

    ''' <summary>
    ''' Clicking the mute picture unmutes and sets the volume to 1 rather than restoring an earlier
    ''' level, then updates the label to match.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        AxWindowsMediaPlayer1.settings.mute = False
        AxWindowsMediaPlayer1.settings.volume = 1
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        PictureBox6.Hide()
    End Sub
    ''' <summary>
    ''' Resumes playback only from the paused or stopped state; in any other state the call does
    ''' nothing. It also swaps the menu enables and the play/pause pictures so only the opposite
    ''' action is offered.
    ''' </summary>
    Sub play()
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PauseToolStripMenuItem.Enabled = True
            PlayToolStripMenuItem.Enabled = False
            StopToolStripMenuItem.Enabled = True
            PictureBox4.Hide()
            PictureBox3.Show()
        End If
    End Sub
    Private Sub PlayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlayToolStripMenuItem.Click
        play()
    End Sub
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        play()
    End Sub

    ''' <summary>
    ''' Pauses only while playing, then mirrors play(): Pause is disabled, Play is enabled, and
    ''' PictureBox4 replaces PictureBox3.
    ''' </summary>
    Sub pause()
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            PauseToolStripMenuItem.Enabled = False
            PlayToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PictureBox4.Show()
            PictureBox3.Hide()
        End If
    End Sub

    Private Sub PauseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PauseToolStripMenuItem.Click
        pause()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        pause()
    End Sub

    ''' <summary>
    ''' Stops playback and empties the control's playlist, both text boxes and both list boxes, so
    ''' mp3s still holds the old paths but ListBox1 no longer lists them until a folder is loaded
    ''' again. The title goes back to "Playlist".
    ''' </summary>
    Sub stop1()
        PauseToolStripMenuItem.Enabled = False
        PlayToolStripMenuItem.Enabled = True
        StopToolStripMenuItem.Enabled = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        TextBox1.Clear()
        TextBox2.Clear()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        PictureBox4.Show()
        PictureBox3.Hide()
        PictureBox7.Hide()
        PictureBox8.Hide()
        Me.Text = "Playlist"
    End Sub

    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopToolStripMenuItem.Click
        stop1()
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        stop1()
    End Sub

    Private Sub OuvrirLesOptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirLesOptionToolStripMenuItem.Click
        Form13.ShowDialog()
    End Sub
    ''' <summary>
    ''' Lets the user pick a folder and loads its MP3s. Creating the StreamWriter on historique
    ''' truncates that file immediately, whether or not a folder is chosen, and every exit path
    ''' closes it. Each pass of the loop adds one file name to ListBox1 and one timestamped line to
    ''' Form1.ListBox1. It also reassigns mp3s(0) as the current media, so after the loop the player
    ''' holds the first file and index is 0, whatever the file count.
    ''' </summary>
    Sub ouvrirfr()
        Dim o As New FolderBrowserDialog
        Dim a As New StreamWriter(historique)
        If o.ShowDialog = DialogResult.OK Then
            ListBox1.Items.Clear()
            TextBox1.Text = o.SelectedPath
            ' If listing the folder fails, the writer is closed before the exception is rethrown
            ' to the caller.
            Try
                mp3s = Directory.GetFiles(o.SelectedPath, "*.mp3")
            Catch
                a.Close()
                Throw
            End Try
            For Each elem As String In mp3s
                Dim v As New FileInfo(elem)
                ListBox1.Items.Add(v.Name)
                index = 0
                AxWindowsMediaPlayer1.URL = mp3s(0)
                TextBox2.Text = mp3s(0)
                Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
                ' History entries take the form "name : date : time", built from Today and
                ' TimeOfDay at the moment of loading.
                Form1.ListBox1.Items.Add(v.Name & " : " & Today & " : " & TimeOfDay)
                For Each elem1 In Form1.ListBox1.Items
                Next
                a.Close()
                PictureBox4.Hide()
                PictureBox3.Show()
                PictureBox7.Show()
                PictureBox8.Show()
                PauseToolStripMenuItem.Enabled = True
                PlayToolStripMenuItem.Enabled = False
                AllerToolStripMenuItem.Enabled = True
                VitesseToolStripMenuItem.Enabled = True
                StopToolStripMenuItem.Enabled = True
                ' Selects the first list entry so the highlight matches index 0 and mp3s(0).
                ListBox1.SetSelected(0, True)
            Next
            ' The tray balloon and Timer1 start only when at least one MP3 was found; with zero
            ' files the loop body never ran, so no media was assigned.
            If ListBox1.Items.Count > 0 Then
                Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
                Form1.NotifyIcon1.BalloonTipText = "vous écouter: " & AxWindowsMediaPlayer1.currentMedia.name
                Form1.NotifyIcon1.ShowBalloonTip(1)
                Timer1.Start()
            End If
            If ListBox1.Items.Count = 0 Then
                a.Close()
                nomusique()
            Else
            End If
        Else
            a.Close()
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the player reports the Ready state: it shows the current media name in the
    ''' title and the tray balloon, then starts playback.
    ''' </summary>
    Sub langfr()
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsReady Then
            Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: " & AxWindowsMediaPlayer1.currentMedia.name
            Form1.NotifyIcon1.ShowBalloonTip(1)
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
    End Sub
    ''' <summary>
    ''' On media end it moves to the next track, wrapping to the start. With 3 tracks and index 2,
    ''' Count - 1 equals index, so index becomes 0 and mp3s(0) loads. With index 0 it becomes 1 and
    ''' mp3s(1) loads. ListBox1 is reselected each time so the highlight follows the track.
    ''' </summary>
    Sub langfr2()
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsMediaEnded Then
            If ListBox1.Items.Count - 1 = index Then
                index = 0
                AxWindowsMediaPlayer1.URL = mp3s(0)
                Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
                TextBox2.Text = mp3s(0)
                ListBox1.SetSelected(0, True)
            Else
                index += 1
                AxWindowsMediaPlayer1.URL = mp3s(index)
                TextBox2.Text = mp3s(index)
                Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
                ListBox1.SetSelected(index, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays the entry the user picked. The ListBox1.Text check skips the case with no selection,
    ''' and the selected position is used directly as the mp3s index because both were filled in the
    ''' same order.
    ''' </summary>
    Sub langfr3()
        If ListBox1.Text <> "" Then

            index = ListBox1.SelectedIndex

            AxWindowsMediaPlayer1.URL = mp3s(index)
            TextBox2.Text = mp3s(index)
            Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: " & AxWindowsMediaPlayer1.currentMedia.name
            Form1.NotifyIcon1.ShowBalloonTip(1)
        End If
    End Sub
    ''' <summary>
    ''' Same folder loading as ouvrirfr, but without the try around the file listing and without the
    ''' tray balloon. It also calls Timer1.Start on every pass of the loop instead of once
    ''' afterwards.
    ''' </summary>
    Sub ouvrirnfr()
        Dim o As New FolderBrowserDialog
        Dim a As New IO.StreamWriter(historique)
        If o.ShowDialog = DialogResult.OK Then

            PictureBox7.Show()
            PictureBox8.Show()
            ListBox1.Items.Clear()
            TextBox1.Text = o.SelectedPath
            mp3s = Directory.GetFiles(o.SelectedPath, "*.mp3")
            For Each elem As String In mp3s
                Dim v As New FileInfo(elem)
                ListBox1.Items.Add(v.Name)
                index = 0
                AxWindowsMediaPlayer1.URL = mp3s(0)
                TextBox2.Text = mp3s(0)
                Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
                Form1.ListBox1.Items.Add(v.Name & " : " & Today & " : " & TimeOfDay)
                For Each elem1 In Form1.ListBox1.Items

                Next
                a.Close()
                PictureBox4.Hide()
                PictureBox3.Show()
                PictureBox7.Show()
                PictureBox8.Show()
                PauseToolStripMenuItem.Enabled = True
                PlayToolStripMenuItem.Enabled = False
                StopToolStripMenuItem.Enabled = True
                AllerToolStripMenuItem.Enabled = True
                VitesseToolStripMenuItem.Enabled = True
                ListBox1.SetSelected(0, True)
                Timer1.Start()
            Next
            ' An empty folder leaves ListBox1 empty, so the user is told through nomusique, which
            ' also clears the folder path.
            If ListBox1.Items.Count = 0 Then
                a.Close()
                nomusique()
            Else
            End If
        Else
            a.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same wrap-around advance as langfr2: the last index goes back to 0, any other index moves up
    ''' by one, and the title, path box and selection are updated to match.
    ''' </summary>
    Sub langfr5()
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsMediaEnded Then
            If ListBox1.Items.Count - 1 = index Then
                index = 0
                AxWindowsMediaPlayer1.URL = mp3s(0)
                TextBox2.Text = mp3s(0)
                Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
                ListBox1.SetSelected(0, True)
            Else
                index += 1
                AxWindowsMediaPlayer1.URL = mp3s(index)
                TextBox2.Text = mp3s(index)
                Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
                ListBox1.SetSelected(index, True)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same selection handling as langfr3, without the tray balloon.
    ''' </summary>
    Sub langfr6()
        If ListBox1.Text <> "" Then

            index = ListBox1.SelectedIndex
            AxWindowsMediaPlayer1.URL = mp3s(index)
            TextBox2.Text = mp3s(index)
            Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
        End If
    End Sub

    ''' <summary>
    ''' Fast forward is left through the "normal" item, which simply calls play() to return to
    ''' normal speed.
    ''' </summary>
    Private Sub AvanceRapiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvanceRapiteToolStripMenuItem.Click
        AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
    End Sub

    Private Sub AvanceNormalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvanceNormalToolStripMenuItem.Click
        AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' Seek positions are in seconds: 600 is 10 minutes, and each following item adds 600, so 1200,
    ''' 1800, 2400 and 3000 give 20 to 50 minutes.
    ''' </summary>
    Private Sub MinutesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 600
    End Sub

    Private Sub MinutesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem1.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1200
    End Sub

    Private Sub MinutesToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem2.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1800
    End Sub

    Private Sub MinutesToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem3.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2400
    End Sub

    Private Sub MinutesToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem4.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3000
    End Sub

    ''' <summary>
    ''' 3600 seconds is one hour.
    ''' </summary>
    Private Sub HeuresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeuresToolStripMenuItem.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3600
    End Sub

    Private Sub AllerÀToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllerÀToolStripMenuItem.Click
        Form20.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs after the close goes ahead. It rewrites historique with one line per entry of
    ''' Form1.ListBox1, writes 0 to lançer, hides the tray icon, and then End ends the whole
    ''' process, not just this form.
    ''' </summary>
    Private Sub Form12_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dim writer As StreamWriter
        writer = New StreamWriter(historique)
        For Each elem1 In Form1.ListBox1.Items
            writer.WriteLine(elem1)
        Next
        writer.Close()
        Dim sw As StreamWriter
        sw = New IO.StreamWriter(lançer)
        sw.WriteLine(0)
        sw.Close()
        Form1.NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub InformationDuMédiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformationDuMédiaToolStripMenuItem.Click
        Form69.ShowDialog()
    End Sub

    ''' <summary>
    ''' Decides whether the close may continue, checking in order: a running backup (BCstart), an
    ''' update download (misdlno), an open chat (opentchat), then the confirm-on-exit setting. Each
    ''' of the first two cancels with a message. settings1 is read first and needs at least five
    ''' lines, because b(4), its fifth line, is compared with 1.
    ''' </summary>
    Private Sub Form12_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim b() As String
        b = File.ReadAllLines(settings1)
        If BCstart = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours merci de patienter...", MsgBoxStyle.Critical)
        Else
            If misdlno = 1 Then
                e.Cancel = True
                MsgBox("Une mise à jour est en cours de téléchargement" & vbNewLine &
                       "merci de patienter", MsgBoxStyle.Exclamation)
            Else
                ' With the chat open the close is always cancelled. Answering Yes closes tchat and
                ' calls Me.Close again, which re-enters this handler. Answering No brings tchat
                ' forward by setting TopMost on and then off.
                If opentchat = 1 Then
                    MsgBox("Merci de fermer le tchat", MsgBoxStyle.Information)
                    e.Cancel = True
                    Dim m As MsgBoxResult
                    m = MsgBox("Voulez-vous fermer le tchat ?", MsgBoxStyle.YesNo)
                    If m = MsgBoxResult.Yes Then
                        tchat.Close()
                        Me.Close()

                    Else
                        tchat.WindowState = FormWindowState.Normal
                        tchat.TopMost = True
                        tchat.TopMost = False
                    End If
                Else
                    ' When the fifth settings line is 1 the user must confirm. On Yes, or when no
                    ' confirmation is needed, lançer is set to 0, the tray icon is hidden,
                    ' fermature is shown and this form is hidden. e.Cancel stays False, so Closed
                    ' runs next.
                    If b(4) = 1 Then
                        Dim n As MsgBoxResult
                        n = MsgBox("Voulez-vous vraiment quitter ?", MsgBoxStyle.YesNo)
                        If n = MsgBoxResult.Yes Then
                            Dim sw As StreamWriter
                            sw = New IO.StreamWriter(lançer)
                            sw.WriteLine(0)
                            sw.Close()
                            Form1.NotifyIcon1.Visible = False
                            fermature.Show()
                            Me.Hide()
                        Else
                            e.Cancel = True
                        End If

                    Else
                        Dim sw As StreamWriter
                        sw = New IO.StreamWriter(lançer)
                        sw.WriteLine(0)
                        sw.Close()
                        Form1.NotifyIcon1.Visible = False
                        fermature.Show()
                        Me.Hide()
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Keeps the track bar in step with playback while a track is playing or paused, and resets it
    ''' to 0 otherwise. Maximum is the media duration plus one, so a position equal to the full
    ''' duration still fits; the position in seconds is converted to Integer on assignment.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            GunaMetroTrackBar1.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
        Else
            GunaMetroTrackBar1.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Dragging the bar seeks to its value in seconds, but only while playing or paused; in any
    ''' other state the bar snaps back to 0.
    ''' </summary>
    Private Sub GunaMetroTrackBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles GunaMetroTrackBar1.Scroll
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = GunaMetroTrackBar1.Value
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
        Else
            GunaMetroTrackBar1.Value = 0

        End If
    End Sub

    ''' <summary>
    ''' The space bar toggles between playing and paused with the same menu and picture changes as
    ''' play() and pause(). Other keys, and space in any other state, do nothing.
    ''' </summary>
    Private Sub Form12_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = (Keys.Space) And AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            PictureBox4.Hide()
            PictureBox3.Show()
        Else
            If e.KeyData = (Keys.Space) And AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
                AxWindowsMediaPlayer1.Ctlcontrols.pause()
                PlayToolStripMenuItem.Enabled = True
                PauseToolStripMenuItem.Enabled = False
                PictureBox4.Show()
                PictureBox3.Hide()
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Subfolders of dosplaylist are listed into ListBox2 only to count them. The list is cleared
    ''' again in both branches, so the dialog opens only when at least one playlist folder exists.
    ''' The next three menu handlers repeat this check before their own dialogs.
    ''' </summary>
    Private Sub OuvrirUnePlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirUnePlaylistToolStripMenuItem.Click
        ListBox2.Items.Clear()
        Dim directories() As String = Directory.GetDirectories(dosplaylist)
        Dim dossier As String
        For Each dossier In directories
            Dim di As New DirectoryInfo(dossier)
            ListBox2.Items.Add(di.Name)
        Next
        If ListBox2.Items.Count = 0 Then
            ListBox2.Items.Clear()
            MsgBox("Aucune playlist trouvez", MsgBoxStyle.Critical)
        Else
            ListBox2.Items.Clear()
            ouvrirplaylist.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same existence check as opening a playlist, then opens Form183.
    ''' </summary>
    Private Sub ModifierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModifierToolStripMenuItem.Click
        ListBox2.Items.Clear()
        Dim directories() As String = Directory.GetDirectories(dosplaylist)
        Dim dossier As String
        For Each dossier In directories
            Dim di As New DirectoryInfo(dossier)
            ListBox2.Items.Add(di.Name)
        Next
        If ListBox2.Items.Count = 0 Then
            ListBox2.Items.Clear()
            MsgBox("Aucune playlist trouvez", MsgBoxStyle.Critical)
        Else
            ListBox2.Items.Clear()
            Form183.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same existence check, then opens supprimerplaylist.
    ''' </summary>
    Private Sub SupprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerToolStripMenuItem.Click
        ListBox2.Items.Clear()
        Dim directories() As String = Directory.GetDirectories(dosplaylist)
        Dim dossier As String
        For Each dossier In directories
            Dim di As New DirectoryInfo(dossier)
            ListBox2.Items.Add(di.Name)
        Next
        If ListBox2.Items.Count = 0 Then
            ListBox2.Items.Clear()
            MsgBox("Aucune playlist trouvez", MsgBoxStyle.Critical)
        Else
            ListBox2.Items.Clear()
            supprimerplaylist.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Creating a playlist needs no existing folder, so the dialog opens directly.
    ''' </summary>
    Private Sub CréerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CréerToolStripMenuItem.Click
        addplaylist.ShowDialog()
    End Sub
    ''' <summary>
    ''' Called when a chosen folder holds no MP3s: it clears the shown path and tells the user.
    ''' </summary>
    Sub nomusique()
        TextBox1.Text = ""
        MsgBox("Il n'y a pas de musique dans le dossier sélectionnez", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Same existence check, then opens exportplaylist.
    ''' </summary>
    Private Sub ExporterUnePlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExporterUnePlaylistToolStripMenuItem.Click
        ListBox2.Items.Clear()
        Dim directories() As String = Directory.GetDirectories(dosplaylist)
        Dim dossier As String
        For Each dossier In directories
            Dim di As New DirectoryInfo(dossier)
            ListBox2.Items.Add(di.Name)
        Next
        If ListBox2.Items.Count = 0 Then
            ListBox2.Items.Clear()
            MsgBox("Aucune playlist trouvez", MsgBoxStyle.Critical)
        Else
            ListBox2.Items.Clear()
            exportplaylist.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Imports in two passes. The zip is first extracted to a temp folder just to read the playlist
    ''' name from the first line of nom.txt, and the temp folder is deleted on both success and
    ''' failure. Only a valid name that does not already exist leads to the real extraction on
    ''' BackgroundWorker1.
    ''' </summary>
    Private Sub ImporterUnePlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImporterUnePlaylistToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Directory.CreateDirectory(dosplaylist & "\temp\")
            Dim f As String = OpenFileDialog1.FileName
            Try
                ZipFile.ExtractToDirectory(f, dosplaylist & "\temp\")
                Dim b() As String
                b = File.ReadAllLines(dosplaylist & "\temp\nom.txt")
                ' Reading b(0) of an empty nom.txt throws, and like any extraction failure it
                ' lands in the Catch, which reports the import as corrupt and stops.
                nom = b(0).ToString
            Catch ex As Exception
                Directory.Delete(dosplaylist & "\temp\", True)
                MsgBox("L’Importation de la playlist est corrompus", MsgBoxStyle.Critical)
                Exit Sub
            End Try
            Directory.Delete(dosplaylist & "\temp\", True)
            If Not nomplaylistvalide(nom) Then
                MsgBox("L’Importation de la playlist: " & nom & " est corrompus", MsgBoxStyle.Critical)
            ElseIf Directory.Exists(dosplaylist & nom) Then
                MsgBox("La playlist: " & nom & " existe déjà", MsgBoxStyle.Critical)
            Else
                ' The marquee bar and the disabled form show that the background extraction is
                ' running; no code here turns them back.
                ProgressBar1.Value = 0
                ProgressBar1.Style = ProgressBarStyle.Marquee
                ProgressBar1.Show()
                Me.Text = "Importation de la playlist: " & nom
                Me.Enabled = False
                Try
                    ' The target folder is created before the worker starts, so a failure here is
                    ' caught on the UI thread and the form is restored.
                    Directory.CreateDirectory(dosplaylist & "\" & nom & "\")
                    BackgroundWorker1.RunWorkerAsync()
                Catch ex As Exception
                    ProgressBar1.Hide()
                    Me.Text = "Playlist"
                    MsgBox("L’Importation de la playlist: " & nom & " est corrompus", MsgBoxStyle.Critical)
                    Me.Enabled = True
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts a name only if it can denote a single folder: null or blank fails, "." and ".." fail
    ''' even with spaces around them (" .. " trims to ".."), and any character from
    ''' Path.GetInvalidFileNameChars, which includes the path separators, fails. So "a\b" is
    ''' rejected.
    ''' </summary>
    Public Function nomplaylistvalide(n As String) As Boolean
        If String.IsNullOrWhiteSpace(n) Then Return False
        If n.Trim() = "." OrElse n.Trim() = ".." Then Return False
        Return n.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function

    ''' <summary>
    ''' Runs off the UI thread and extracts the whole zip again into the folder named by nom, then
    ''' deletes the copied nom.txt so only the playlist content remains. It reads
    ''' OpenFileDialog1.FileName again, so that dialog's file must not change while the worker runs.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim f As String = OpenFileDialog1.FileName
        ZipFile.ExtractToDirectory(f, dosplaylist & "\" & nom & "\")
        File.Delete(dosplaylist & "\" & nom & "\nom.txt")
    End Sub

End Class
