' Runs a media player window. Buttons and a menu item change the player's volume and show the
' result in Label1. Timer2 and the track bar keep the playback position and seeking in step. The
' space key toggles play and pause, swapping the two picture boxes and the Play/Pause menu items.
' Menu handlers copy files into the folder in discté and refresh ComboBox1, or open other forms.
' Form21_Closing can cancel a close based on shared flags and the settings file; on the way out, 0
' is written to the file at lançer.
Imports System.ComponentModel
Imports System.IO
Imports WMPLib
Partial Public Class Form21
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents GunaMetroTrackBar1 As Guna.UI.WinForms.GunaMetroTrackBar
    Friend WithEvents Timer3 As Timer
    Friend WithEvents Process1 As Process

    ''' <summary>
    ''' Holds the volume between reading it from the player and writing it back, in Button1 and
    ''' Button2.
    ''' </summary>
    Private volumep As Integer
    Private Sub ToolStripMenuItem101_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem101.Click
        ' The label reads the volume back from the player, so it shows the value the control
        ' actually holds.
        AxWindowsMediaPlayer1.settings.volume = 100
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The volume is turned into a string and converted back to Integer on assignment. For
        ' example, 40 becomes 41, and the label then shows "volume: 41%".
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString()
        volumep += 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString()
        volumep -= 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        ' Only the decrease button checks mute. When muted, this replaces the number just written
        ' to the label.
        If AxWindowsMediaPlayer1.settings.mute Then Label1.Text = "volume: mute"
    End Sub
    Private Sub OuvrirLéditeurDeTexteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirLéditeurDeTexteToolStripMenuItem.Click
        Try
            ' Process1 starts with whatever start settings it carries. Any exception is caught and
            ' answered with a message that points to the text editor setting.
            Process1.Start()
        Catch ex As Exception
            MsgBox("Impossible d'ouvrir l'éditeur par default. Vous prouvez changer le programme dans:" & vbCrLf & vbCrLf & "parramètre>avancer>éditeur de texte", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub LireUnTexteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LireUnTexteToolStripMenuItem.Click
        Form28.ShowDialog()
    End Sub

    Private Sub LireUnTexteToolStripMenuItem_Click_1(sender As Object, e As EventArgs)
        Form28.ShowDialog()
    End Sub

    Private Sub Form21_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Writes 0 to the file at lançer and hides Form1's tray icon. End then stops the whole
        ' application, not just this form.
        Dim f As New StreamWriter(lançer)
        f.WriteLine(0)
        f.Close()
        Form1.NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub AjouterUneDictéeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjouterUneDictéeToolStripMenuItem.Click
        With OpenFileDialog1
            Dim wd As String
            wd = discté
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim f As New FileInfo(OpenFileDialog1.FileName)
                ' The target path is discté joined directly to the file name, so discté must
                ' already end with a path separator. Duplicates are detected by name only, not by
                ' content.
                Dim filename As String = discté & f.Name
                If File.Exists(filename) Then
                    MsgBox("La dictée: " & f.Name & " a été déjà ajoutée", MsgBoxStyle.Exclamation)
                Else
                    FileSystem.FileCopy(OpenFileDialog1.FileName, discté & f.Name)
                    MsgBox("La dictée: " & f.Name & " a été ajoutée", MsgBoxStyle.Information)
                    ' The first loop removes every name now in the folder from the list, and the
                    ' second adds them all back. This shows the new file without repeating entries
                    ' already present.
                    For Each file As String In IO.Directory.GetFiles(discté)
                        Dim finfo As FileInfo
                        finfo = New FileInfo(file)
                        ComboBox1.Items.Remove(finfo.Name)
                    Next
                    For Each file As String In IO.Directory.GetFiles(discté)
                        Dim finfo As FileInfo
                        finfo = New FileInfo(file)
                        ComboBox1.Items.Add(finfo.Name)
                    Next

                End If

            End If
        End With
    End Sub

    Private Sub SuppirmerUneDictéeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SuppirmerUneDictéeToolStripMenuItem.Click
        ' Counts files in discté and all its subfolders. With zero files there is nothing to
        ' delete, so Form80 is not opened.
        Dim fic As Integer = Directory.GetFiles(discté, "*.*",
            SearchOption.AllDirectories).Length
        If fic = 0 Then
            MsgBox("Vous devez ajouter une dictée", MsgBoxStyle.Information)
        Else
            Form80.ShowDialog()
        End If
    End Sub
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' Only the stopped state resets the controls. When media ends, the play image
        ' (PictureBox3) returns and Play is re-enabled.
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
            PictureBox3.Show()
            PictureBox2.Hide()
            PlayToolStripMenuItem.Enabled = True
            PausseToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub Form21_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Dim lines As String()
        ' The settings file is read before any check, even when a flag will cancel the close. Only
        ' lines(4), the fifth line, is used, compared with 1 to decide whether to ask for
        ' confirmation.
        lines = System.IO.File.ReadAllLines(settings1)
        ' Checks run in priority order: BCstart, then misdlno, then opentchat, then the
        ' confirmation setting. Each flag equal to 1 cancels the close.
        If BCstart = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours merci de patienter...", MsgBoxStyle.Critical)
        Else
            If misdlno = 1 Then
                e.Cancel = True
                MsgBox("Une mise à jour est en cours de téléchargement" & vbCrLf & "merci de patienter", MsgBoxStyle.Exclamation)
            Else
                If opentchat = 1 Then
                    MsgBox("Merci de fermer le tchat", MsgBoxStyle.Information)
                    e.Cancel = True
                    ' The close is already cancelled at this point. If the user agrees, tchat is
                    ' closed and Me.Close() runs this handler again from the top.
                    Dim answ As MsgBoxResult = MsgBox("Voulez-vous fermer le tchat ?", MsgBoxStyle.YesNo)
                    If answ = MsgBoxResult.Yes Then
                        tchat.Close()
                        Me.Close()

                    Else
                        tchat.WindowState = FormWindowState.Normal
                        ' Setting TopMost to True and then False brings tchat to the front without
                        ' keeping it pinned above other windows.
                        tchat.TopMost = True
                        tchat.TopMost = False
                    End If
                Else
                    If lines(4) = 1 Then
                        Dim empty As MsgBoxResult
                        empty = MsgBox("Voulez-vous vraiment quitter ?", MsgBoxStyle.YesNo)
                        If empty = MsgBoxResult.Yes Then
                            ' On a confirmed exit this writes 0 to lançer and shows fermature. The
                            ' Closed handler then writes 0 again and ends the application.
                            Dim f As New StreamWriter(lançer)
                            f.WriteLine(0)
                            f.Close()
                            Form1.NotifyIcon1.Visible = False
                            fermature.Show()
                        Else
                            e.Cancel = True
                        End If
                    Else
                        Dim f As New StreamWriter(lançer)
                        f.WriteLine(0)
                        f.Close()
                        Form1.NotifyIcon1.Visible = False
                        fermature.Show()
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            ' Maximum is the duration plus 1, so the rounded position stays in range. For a 185.6
            ' s track, Maximum becomes 187 and the position can reach 186.
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
            GunaMetroTrackBar1.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
        Else
            ' In any state other than playing or paused, the bar goes back to 0.
            GunaMetroTrackBar1.Value = 0
        End If
    End Sub

    Private Sub GunaMetroTrackBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles GunaMetroTrackBar1.Scroll

        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            ' Seeks to the bar's value in seconds, then refreshes Maximum from the current media.
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = GunaMetroTrackBar1.Value
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
        Else
            GunaMetroTrackBar1.Value = 0
        End If
    End Sub
    Private Sub Form21_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Space switches between paused and playing. In every other state the key is ignored.
        If e.KeyData = Keys.Space And AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PlayToolStripMenuItem.Enabled = False
            PausseToolStripMenuItem.Enabled = True
            PictureBox3.Hide()
            PictureBox2.Show()
        ElseIf e.KeyData = Keys.Space And AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PlayToolStripMenuItem.Enabled = True
            PausseToolStripMenuItem.Enabled = False
            PictureBox3.Show()
            PictureBox2.Hide()
        Else
        End If
    End Sub

    Private Sub DictéToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DictéToolStripMenuItem.Click
        Try
            ' The status text is downloaded only if the ping succeeds. A body equal to 1 means the
            ' server is unavailable; anything else opens Form150. Any exception, including a
            ' failed download, shows the not-connected message.
            If My.Computer.Network.Ping("www.google.com") Then
                Dim web As New System.Net.WebClient
                Dim siteCode As String = web.DownloadString("http://status.example/app/server%20temps.txt")
                If siteCode = 1 Then
                    MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
                Else
                    Form150.ShowDialog()
                End If
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Timer3 stops on its first tick, so it fires once each time it is started.
        Timer3.Stop()
    End Sub
End Class
