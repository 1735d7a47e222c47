''' <summary>
''' Lets the user pick a YouTube link and either save the video to a chosen local folder or push it
''' to their server drive, then optionally play it in the main player form. On load, the form reads
''' a theme file to colour itself and an account file to decide between folder mode and drive mode,
''' storing the choice in the drive field. The button routes the link to SaveVideoToDisk or
''' SaveVideoToDisk2 by that flag. Both save routines close this form when they finish, whether they
''' succeed or fail; they stay open only when the target file already exists.
''' </summary>
Friend Enum MouseState As Byte
    None = 0
    Over = 1
    Down = 2
    Block = 3
End Enum
Public Class YouTube_Downloader
    Private folder As String
    ''' <summary>
    ''' Set to 1 only in Load when the user accepts saving to the drive; Button1_Click then sends
    ''' the link to SaveVideoToDisk2 instead of SaveVideoToDisk.
    ''' </summary>
    Private drive As Integer = 0
    Private Sub YouTube_Downloader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first line of the theme file is read. The value 2 gives fixed dark grey, 3 uses
        ' the custom ARGB fields on Form1, and any other value keeps the designer colours.
        Dim Lines4() As String = System.IO.File.ReadAllLines(théme)
        Dim theme As String = Lines4(0)
        If theme = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
        ElseIf theme = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ' A first line of 1 in this file enables the server check below; any other value goes
        ' straight to the plain folder picker.
        Dim Lines5() As String = System.IO.File.ReadAllLines(comtpeco2)
        Dim compte As String = Lines5(0)
        If compte = 1 Then
            Dim webClient2 As New System.Net.WebClient
            ' The drive offer depends on this downloaded text. A reply of 1 falls back to a
            ' folder-only choice, and anything else asks the user about the drive.
            Dim result2 As String = webClient2.DownloadString("http://player-server.example/app/server%20temps.txt")
            If result2 = 1 Then
                ' Cancelling the folder picker closes the form, because the local save path is
                ' read from this dialog's SelectedPath later.
                If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    folder = FolderBrowserDialog1.SelectedPath
                    Label1.Text = Label1.Text + " " + folder
                    ' The link box is prefilled from the clipboard on the assumption that the user
                    ' just copied a video URL.
                    TextBox1.Text = Clipboard.GetText()
                Else
                    Me.Close()
                End If
            Else
                Dim result10 As MsgBoxResult = MsgBox("Voulez-vous enregistrer cette vidéo sur votre drive", MsgBoxStyle.YesNo)
                If result10 = MsgBoxResult.Yes Then
                    ' In drive mode no folder is picked and the clipboard is not pasted, so the
                    ' user must supply the link by clicking the text box or the form.
                    Label1.Text = "Sur votre drive"
                    drive = 1
                Else
                    If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        folder = FolderBrowserDialog1.SelectedPath
                        Label1.Text = Label1.Text + " " + folder
                        TextBox1.Text = Clipboard.GetText()
                    Else
                        Me.Close()
                    End If
                End If
            End If
        Else
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                folder = FolderBrowserDialog1.SelectedPath
                Label1.Text = Label1.Text + " " + folder
                TextBox1.Text = Clipboard.GetText()
            Else
                Me.Close()
            End If
        End If
    End Sub
    ' Download a single video.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty box is rejected before any network call. Any other text is passed on unchecked,
        ' and a bad link surfaces as the generic error in the save routines.
        If TextBox1.Text = "" Then
            MsgBox("Merci entrer une url", MsgBoxStyle.Information)
            Exit Sub
        End If
        If drive = 1 Then
            SaveVideoToDisk2(TextBox1.Text)
        Else
            SaveVideoToDisk(TextBox1.Text)
        End If
    End Sub
    ''' <summary>
    ''' Downloads the video into memory and writes it under the dialog's SelectedPath. For example,
    ''' a path of C:\Videos and a FullName of clip.mp4 give C:\Videos\clip.mp4.
    ''' </summary>
    Public Sub SaveVideoToDisk(ByVal link As String)

        Try
            Dim youTube As VideoLibrary.YouTube = VideoLibrary.YouTube.Default
            Dim video As VideoLibrary.YouTubeVideo = youTube.GetVideo(link)
            Dim fileName As String = System.IO.Path.GetFileName(video.FullName)
            ' An existing file is never overwritten. Exit Sub here leaves the form open so the
            ' user can try another link.
            If System.IO.File.Exists(FolderBrowserDialog1.SelectedPath & "\" & fileName) = True Then
                MsgBox("Le ficher: " & FolderBrowserDialog1.SelectedPath & "\" & fileName & " existe déjà", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                Text = "Téléchargement de: " & video.FullName
                ' GetBytes holds the whole video in memory before anything is written, so a failed
                ' download leaves no partial file.
                System.IO.File.WriteAllBytes(FolderBrowserDialog1.SelectedPath & "\" & fileName, video.GetBytes())
                MsgBox("La vidéo: " & video.FullName & " a bien été télécharger", MsgBoxStyle.Information)
                TextBox1.Clear()

                Dim result4 As MsgBoxResult = MsgBox("Voulez-vous ouvrir la vidéo sur le lecteur média", MsgBoxStyle.YesNo)
                If result4 = MsgBoxResult.Yes Then
                    Form1.TextBox1.Clear()
                    Form1.TextBox1.Text = "youtube"
                    ' The history file is opened before the player is set up, and it is rewritten
                    ' from scratch with every ListBox1 entry. The new entry is added first so the
                    ' file matches the list.
                    Dim fs As New System.IO.StreamWriter(historique)
                    ' currentMedia is read right after setting URL, so the title and balloon text
                    ' use whatever name the player reports at that moment.
                    Form1.AxWindowsMediaPlayer1.URL = FolderBrowserDialog1.SelectedPath & "\" & fileName
                    Form1.PictureBox1.Hide()
                    Form1.Text = "lecteur média: " & Form1.AxWindowsMediaPlayer1.currentMedia.name
                    Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
                    Form1.NotifyIcon1.BalloonTipText = "vous regarder: " & Form1.AxWindowsMediaPlayer1.currentMedia.name
                    Form1.NotifyIcon1.ShowBalloonTip(1)
                    Form1.PictureBox2.Hide()
                    Form1.PictureBox7.Hide()
                    Form1.PictureBox1.Hide()
                    Form1.PictureBox4.Show()
                    Form1.VitesseToolStripMenuItem.Enabled = True
                    Form1.AllaiAToolStripMenuItem.Enabled = True
                    Form1.PictureBox5.Enabled = True
                    Form1.PictureBox6.Enabled = True
                    Form1.PictureBox7.Enabled = True
                    Form1.PictureBox4.Enabled = True
                    Form1.PauseToolStripMenuItem.Enabled = True
                    Form1.StopToolStripMenuItem.Enabled = True
                    Form1.PleinToolStripMenuItem.Enabled = True
                    Button1.Enabled = True
                    Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & [Today] & " : " & TimeOfDay)
                    For Each itm In Form1.ListBox1.Items
                        fs.WriteLine(itm)
                    Next
                    fs.Close()
                    Me.Close()
                Else

                End If
                ' Reached whether or not the user chose to play, so the form always closes after a
                ' successful save.
                Me.Close()


            End If
        Catch ex As Exception
            ' Every failure, from link parsing to file writing or playback setup, ends in this
            ' single message and closes the form.
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resetting the box, label and title lets the next opening start clean, since Load appends the
    ''' folder to whatever Label1 already holds.
    ''' </summary>
    Private Sub YouTube_Downloader_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        TextBox1.Clear()
        Label1.Text = ""
        Text = "YouTube Downloader"
    End Sub

    ''' <summary>
    ''' Clicking the box or the form body repastes the clipboard, which overwrites anything typed.
    ''' </summary>
    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click
        TextBox1.Text = Clipboard.GetText()
    End Sub

    Private Sub YouTube_Downloader_Click(sender As Object, e As EventArgs) Handles Me.Click
        TextBox1.Text = Clipboard.GetText()
    End Sub
    Public Sub SaveVideoToDisk2(ByVal link As String)
        ' The first line of this file is the user folder name that is inserted into both the
        ' upload path and the playback URL.
        Dim Lines() As String = System.IO.File.ReadAllLines(compteco)
        Try
            Dim youTube As VideoLibrary.YouTube = VideoLibrary.YouTube.Default
            Dim video As VideoLibrary.YouTubeVideo = youTube.GetVideo(link)
            Dim fileName As String = System.IO.Path.GetFileName(video.FullName)
            ' The video is staged locally under the compte prefix plus the file name before
            ' upload. An existing staged file stops the whole operation, just as in the local save
            ' routine.
            If System.IO.File.Exists(compte & fileName) = True Then
                MsgBox("Le ficher: " & compte & fileName & " existe déjà", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                Text = "Téléchargement de: " & video.FullName
                System.IO.File.WriteAllBytes(compte & fileName, video.GetBytes())
                Text = "Importation de: " & video.FullName
                ' The upload goes to the ipserver address, but playback below uses the ipsite
                ' address with the same user/Dirve/file path, so both must point to the same
                ' storage.
                My.Computer.Network.UploadFile(compte & fileName, ipserver & "/utilisateur/" & Lines(0) & "/Dirve/" & fileName)
                ' The local copy is deleted only after UploadFile returns. If the upload throws,
                ' the catch runs and the staged file stays on disk.
                System.IO.File.Delete(compte & fileName)
                MsgBox("La vidéo: " & video.FullName & " a bien été importer sur votre drive", MsgBoxStyle.Information)

                Dim result4 As MsgBoxResult = MsgBox("Voulez-vous ouvrir la vidéo sur le lecteur média", MsgBoxStyle.YesNo)
                If result4 = MsgBoxResult.Yes Then
                    Form1.TextBox1.Clear()
                    Form1.TextBox1.Text = "youtube"
                    Dim fs As New System.IO.StreamWriter(historique)
                    ' The player streams from the server instead of the deleted local copy.
                    Form1.AxWindowsMediaPlayer1.URL = ipsite & "/utilisateur/" & Lines(0) & "/Dirve/" & fileName
                    Form1.PictureBox1.Hide()
                    Form1.Text = "lecteur média: " & Form1.AxWindowsMediaPlayer1.currentMedia.name
                    Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
                    Form1.NotifyIcon1.BalloonTipText = "vous regarder: " & Form1.AxWindowsMediaPlayer1.currentMedia.name
                    Form1.NotifyIcon1.ShowBalloonTip(1)
                    Form1.PictureBox2.Hide()
                    Form1.PictureBox7.Hide()
                    Form1.PictureBox1.Hide()
                    Form1.PictureBox4.Show()
                    Form1.VitesseToolStripMenuItem.Enabled = True
                    Form1.AllaiAToolStripMenuItem.Enabled = True
                    Form1.PictureBox5.Enabled = True
                    Form1.PictureBox6.Enabled = True
                    Form1.PictureBox7.Enabled = True
                    Form1.PictureBox4.Enabled = True
                    Form1.PauseToolStripMenuItem.Enabled = True
                    Form1.StopToolStripMenuItem.Enabled = True
                    Form1.PleinToolStripMenuItem.Enabled = True
                    Button1.Enabled = True
                    Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & [Today] & " : " & TimeOfDay)
                    For Each itm In Form1.ListBox1.Items
                        fs.WriteLine(itm)
                    Next
                    fs.Close()
                    Me.Close()
                Else

                End If
                ' As in SaveVideoToDisk, the form closes after a successful upload whatever the
                ' playback answer.
                Me.Close()


            End If
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
            Me.Close()
        End Try
    End Sub
End Class
