' Lets the user pick a playlist folder and loads its MP3 files into Form12's player. Load applies
' the saved theme and fills the combo box with the subfolder names of dosplaylist. Choosing a
' folder checks that it holds MP3s, then reads the notification file to pick ouvrirfr or
' ouvrirnfr. Both loaders fill Form12's list, start the first track, add one history line per
' track to Form1's list and rewrite the historique file from that list. Only ouvrirfr shows a
' balloon tip and closes this form.
Imports System.IO

Public Class ouvrirplaylist
    Private Sub ouvrirplaylist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim themes = File.ReadAllLines(théme)

        ' The theme file's first line is compared as a number: 2 gives the fixed dark grey look, 3
        ' uses custom ARGB colours stored on Form1, and any other value keeps the designer
        ' colours. The file needs at least one line, or indexing it throws.
        If themes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Label1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Label1.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White
        ElseIf themes(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        ComboBox1.Items.Clear()
        Dim directories() As String
        ' Only the folder names are listed, so every later path is rebuilt by appending the
        ' selected name to dosplaylist, which must end with a path separator for that to resolve.
        directories = System.IO.Directory.GetDirectories(dosplaylist)
        For Each dossier In directories
            Dim directoryIn As New DirectoryInfo(dossier)
            ComboBox1.Items.Add(directoryIn.Name)
        Next
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ' This hidden list only counts the MP3s in the folder, the only files that ouvrirfr and
        ' ouvrirnfr load.
        ListBox1.Items.Clear()
        Dim fichiers() As String
        fichiers = Directory.GetFiles(dosplaylist & ComboBox1.SelectedItem, "*.mp3")
        For Each fichier In fichiers
            Dim fichierIn As New FileInfo(fichier)
            ListBox1.Items.Add(fichierIn.Name)
        Next
        ' With no MP3s the handler stops here, so neither loader runs and Form12 keeps whatever
        ' playlist it already had.
        If ListBox1.Items.Count = 0 Then
            MsgBox("Aucune musique trouvez dans: " & ComboBox1.SelectedItem, MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim notifi = File.ReadAllLines(notification)
        ' A first line of "1" picks the loader that also notifies and closes this form, and "0"
        ' picks the quiet one. Any other value loads nothing.
        If notifi(0) = 1 Then
            ouvrirfr()
        ElseIf notifi(0) = 0 Then
            ouvrirnfr()
        End If

    End Sub

    Sub ouvrirfr()
        ' Opening the StreamWriter this way replaces the file's contents, so after the loops it
        ' holds exactly the current lines of Form1's list.
        Dim fichierhist As New StreamWriter(historique)
        Form12.ListBox1.Items.Clear()
        Form12.TextBox1.Text = "lecteur média\playlist\" & ComboBox1.SelectedItem
        Form12.mp3s = Directory.GetFiles(dosplaylist & ComboBox1.SelectedItem, "*.mp3")
        ' Each pass resets index to 0 and points the player at mp3s(0), so the first file is the
        ' one that plays whatever the count. For three files, Form12's list gets three names and
        ' Form1's list gets three "name : date : time" lines. currentMedia is read right after URL
        ' is set, to build the window title.
        For Each mp3 In Form12.mp3s
            Dim mp3In As New FileInfo(mp3)
            Form12.ListBox1.Items.Add(mp3In.Name)
            Form12.index = 0
            Form12.AxWindowsMediaPlayer1.URL = Form12.mp3s(0)
            Form12.TextBox2.Text = Form12.mp3s(0)
            Form12.Text = "Playlist: " & Form12.AxWindowsMediaPlayer1.currentMedia.name
            Form1.ListBox1.Items.Add(mp3In.Name & " : " & Today & " : " & TimeOfDay)
            Form12.PictureBox4.Hide()
            Form12.PictureBox3.Show()
            Form12.PictureBox7.Show()
            Form12.PictureBox8.Show()
            Form12.PauseToolStripMenuItem.Enabled = True
            Form12.PlayToolStripMenuItem.Enabled = False
            Form12.AllerToolStripMenuItem.Enabled = True
            Form12.VitesseToolStripMenuItem.Enabled = True
            Form12.StopToolStripMenuItem.Enabled = True

            ' Selecting row 0 keeps the list highlight on the track the player was given.
            Form12.ListBox1.SetSelected(0, True)
        Next
        ' L'historique reçoit toutes les lignes de la liste de Form1, comme QuitterLaPlaylist l'écrit.
        For Each hist In Form1.ListBox1.Items
            fichierhist.WriteLine(hist)
        Next
        fichierhist.Close()

        ' The balloon text uses the media name of the first track, which was set in the loop.
        Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
        Form1.NotifyIcon1.BalloonTipText = "vous écouter: " & Form12.AxWindowsMediaPlayer1.currentMedia.name
        Form1.NotifyIcon1.ShowBalloonTip(1)
        Form12.Timer1.Start()
        Me.Close()
    End Sub

    Sub ouvrirnfr()
        Dim fichierhist As New StreamWriter(historique)
        Form12.ListBox1.Items.Clear()
        Form12.TextBox1.Text = "lecteur média\playlist\" & ComboBox1.SelectedItem
        Form12.mp3s = Directory.GetFiles(dosplaylist & ComboBox1.SelectedItem, "*.mp3")
        ' Loads the playlist step for step as ouvrirfr does, but shows no balloon tip and leaves
        ' this form open, and the timer is started inside the loop rather than after it.
        For Each mp3 In Form12.mp3s
            Dim mp3In As New FileInfo(mp3)
            Form12.ListBox1.Items.Add(mp3In.Name)
            Form12.index = 0
            Form12.AxWindowsMediaPlayer1.URL = Form12.mp3s(0)
            Form12.TextBox2.Text = Form12.mp3s(0)
            Form12.Text = "Playlist: " & Form12.AxWindowsMediaPlayer1.currentMedia.name
            Form1.ListBox1.Items.Add(mp3In.Name & " : " & Today & " : " & TimeOfDay)
            Form12.PictureBox4.Hide()
            Form12.PictureBox3.Show()
            Form12.PictureBox7.Show()
            Form12.PictureBox8.Show()
            Form12.PauseToolStripMenuItem.Enabled = True
            Form12.PlayToolStripMenuItem.Enabled = False
            Form12.StopToolStripMenuItem.Enabled = True
            Form12.AllerToolStripMenuItem.Enabled = True
            Form12.VitesseToolStripMenuItem.Enabled = True

            Form12.ListBox1.SetSelected(0, True)
            Form12.Timer1.Start()
        Next
        ' L'historique reçoit toutes les lignes de la liste de Form1, comme QuitterLaPlaylist l'écrit.
        For Each hist In Form1.ListBox1.Items
            fichierhist.WriteLine(hist)
        Next
        fichierhist.Close()

    End Sub
End Class
