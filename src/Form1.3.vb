' Handles a file passed on the command line and controls how the form may close. startdb plays an
' existing ".mp3" directly in AxWindowsMediaPlayer1. For the listed video extensions, it loads the
' file silently into AxWindowsMediaPlayer2 to get the media name, then either shows Form94 (when a
' marker file exists) or calls ouvrir(). Startup writes 1 to the file at variable.lançer, and an
' accepted close writes 0. The closing handler checks the backup, update and chat flags in turn
' before any confirmation.
Imports System.IO
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "db"

    Sub startdb()
        AjoutéAuFavorisToolStripMenuItem.Enabled = True
        Dim playlistmedia As String = TextBox3.Text
        If My.Application.CommandLineArgs.Count <> 0 Then
            ' Only the first argument is used; any further arguments are ignored.
            Dim fichier As New FileInfo(My.Application.CommandLineArgs(0))
            If fichier.Exists Then
                ' GetFullPath makes a relative argument absolute, so the URL and the later
                ' extension tests work on the full path.
                TextBox3.Text = Path.GetFullPath(fichier.ToString)
                ' EndsWith here ignores case, so "song.MP3" is accepted like "song.mp3" and only
                ' unlisted extensions fall through to the incompatible warning.
                If TextBox3.Text.EndsWith(".mp3", StringComparison.OrdinalIgnoreCase) Then
                    AxWindowsMediaPlayer1.URL = TextBox3.Text
                    PictureBox2.Show()
                    PictureBox1.Hide()
                    PictureBox7.Hide()
                    PictureBox4.Show()
                    PictureBox5.Enabled = True
                    PictureBox7.Enabled = True
                    PictureBox4.Enabled = True
                    VitesseToolStripMenuItem.Enabled = True
                    AllaiAToolStripMenuItem.Enabled = True
                    PlayToolStripMenuItem1.Enabled = False
                    PauseToolStripMenuItem.Enabled = True
                    StopToolStripMenuItem.Enabled = True
                    AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                    TextBox1.Text = AxWindowsMediaPlayer1.URL
                    Me.Text = variable.lecteurnom + ": " + AxWindowsMediaPlayer1.currentMedia.name
                    start()
                ElseIf TextBox3.Text.EndsWith(".mp4", StringComparison.OrdinalIgnoreCase) Or TextBox3.Text.EndsWith(".mkv", StringComparison.OrdinalIgnoreCase) Or TextBox3.Text.EndsWith(".avi", StringComparison.OrdinalIgnoreCase) Or TextBox3.Text.EndsWith(".mov", StringComparison.OrdinalIgnoreCase) Or TextBox3.Text.EndsWith(".wmv", StringComparison.OrdinalIgnoreCase) Or TextBox3.Text.EndsWith(".ts", StringComparison.OrdinalIgnoreCase) Or TextBox3.Text.EndsWith(".m4v", StringComparison.OrdinalIgnoreCase) Then
                    PictureBox3.Anchor = AnchorStyles.None
                    OpenFileDialog2.FileName = TextBox3.Text
                    AxWindowsMediaPlayer1.Ctlcontrols.stop()
                    AxWindowsMediaPlayer1.currentPlaylist.clear()
                    TextBox1.Clear()
                    ' The second player is muted and paused so the file loads and
                    ' currentMedia.name can be read without any sound playing.
                    AxWindowsMediaPlayer2.settings.mute = True
                    AxWindowsMediaPlayer2.URL = OpenFileDialog2.FileName
                    AxWindowsMediaPlayer2.Ctlcontrols.pause()
                    Dim videoselectionner2 = AxWindowsMediaPlayer2.currentMedia.name
                    ' The marker path is plain concatenation: for a media name N it is
                    ' variable.marqueur & N & ".txt", so any folder separator must already be part
                    ' of variable.marqueur.
                    Dim marqueurexiste = variable.marqueur + videoselectionner2 + ".txt"
                    If File.Exists(marqueurexiste) = True Then
                        ' ShowDialog is modal, so startdb waits here until Form94 closes.
                        Form94.ShowDialog()
                        AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                    Else
                        AxWindowsMediaPlayer1.Ctlcontrols.stop()
                        AxWindowsMediaPlayer1.currentPlaylist.clear()
                        TextBox1.Clear()
                        ouvrir()
                        AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                    End If
                Else
                    NotifyIcon1.BalloonTipTitle = "Incompatible"
                    NotifyIcon1.BalloonTipText = "Le fichier: " + TextBox3.Text + "est incompatible avec " & variable.lecteurnom
                    NotifyIcon1.ShowBalloonTip(0)
                End If
            End If
        End If
        Dim relancer As New StreamWriter(variable.lançer)
        relancer.WriteLine(1)
        relancer.Close()
    End Sub

#End Region


#Region "fermer le programme"

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' The backup, update and chat checks run in that order, and the first one that matches
        ' cancels the close and returns.
        If variable.BCstart = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours merci de patienter...", 16)
            Exit Sub
        End If
        If variable.misdlno = 1 Then
            e.Cancel = True
            MsgBox("Une mise à jour est en cours de téléchargement" & vbCrLf & "merci de patienter", 48)
            Exit Sub
        End If
        If variable.opentchat = 1 Then
            Dim reponse As DialogResult
            MsgBox("Merci de fermer le tchat", 64)
            ' The close is cancelled before asking; if the user answers Yes, Close() runs this
            ' handler again, so the form only closes once no earlier check blocks it.
            e.Cancel = True
            reponse = MsgBox("Voulez-vous fermer le tchat ?", vbYesNo)
            If reponse = MsgBoxResult.Yes Then
                tchat.Close()
                Close()
            Else
                tchat.WindowState = FormWindowState.Normal
                tchat.TopMost = True
                ' Setting TopMost to True and then back to False brings the chat window to the
                ' front without keeping it always on top.
                tchat.TopMost = False
            End If

            Exit Sub
        End If
        ' param(4) is the fifth line of the settings file; a file with fewer lines makes this
        ' index throw.
        Dim param As String() = IO.File.ReadAllLines(variable.settings1)
        ' The string is compared with the number 1 through VB conversion, so a line reading "1"
        ' turns on the quit confirmation.
        If param(4) = 1 Then
            Dim quitter As DialogResult
            ' Style 4 shows Yes and No buttons; answering No cancels the close.
            quitter = MsgBox("Voulez-vous vraiment quitter ?", 4)
            If quitter = vbYes Then
                Dim relancer As New StreamWriter(variable.lançer)
                relancer.WriteLine(0)
                relancer.Close()
                NotifyIcon1.Visible = False
                NotifyIcon2.Visible = False
                fermature.Show()
            Else
                e.Cancel = True
            End If

        Else
            ' Without confirmation, only NotifyIcon1 is hidden here, while the confirmed path
            ' hides both icons.
            Dim relancer As New StreamWriter(variable.lançer)
            relancer.WriteLine(0)
            relancer.Close()
            NotifyIcon1.Visible = False
            fermature.Show()
        End If

    End Sub

#End Region

End Class
