' Manages the favorites, history and settings of a media player window: it resets the settings
' file and the startup entry, deletes favorites, clears the history and plays a chosen favorite in
' Form1. Each favorite is a folder under variable.Favoris1 holding a flux.txt whose first line is
' the media path, and ListBox1 shows the folder names. Playing reads the first line of
' variable.notification: 0 runs nonotif, 1 runs lang1 and then fr1, which does the same work and
' also shows a tray balloon. Both play paths set Form1's player, add an entry to Form1.ListBox1,
' rewrite the whole history file from that list, then close this form.
Imports System.IO
Imports Microsoft.Win32
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Dim file As Integer = 0
        Dim repeat As Integer = 1
        Dim droite As Integer = 0
        Dim gauche As Integer = 0
        Dim registryKey As RegistryKey
        registryKey = Registry.CurrentUser
        ' The Run key is opened writable (True) because DeleteValue below needs write access.
        Dim registryKey1 As RegistryKey = registryKey.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ComboBox1.Show()
        If IO.File.Exists(settings1) Then
            Dim start() As String
            start = IO.File.ReadAllLines(settings1)

            ' The fourth settings line is compared with 1 after VB converts the string to a
            ' number. The Run value named after Application.ProductName is removed only when that
            ' line reads 1, before the file is rewritten with 0 there.
            If start(3) = 1 Then
                registryKey1.DeleteValue(Application.ProductName)
            End If
        End If

        CheckBox1.Checked = False

        ' StreamWriter truncates the file. After a reset it holds 0, 1, 0, 0, which also turns
        ' start-with-Windows off, then 0, 1, 5 for the lines the start adds to an older file
        ' (confirmation, automatic marker and its time), which Form3, Form1 and Form8 read.
        Dim sw1 As New StreamWriter(settings1)
        sw1.WriteLine(file)
        sw1.WriteLine(repeat)
        sw1.WriteLine(droite)
        sw1.WriteLine(gauche)
        sw1.WriteLine(0)
        sw1.WriteLine(1)
        sw1.WriteLine(5)
        sw1.Close()
        file = 0
        repeat = 0
        droite = 0
        gauche = 0
        Me.Close()

    End Sub

    ''' <summary>
    ''' Both lists are emptied on close, so whatever fills them must refill them on the next show.
    ''' So are the lists Load and finiload fill; ComboBox3 keeps its first two items, Clair and
    ''' Sombre.
    ''' </summary>
    Private Sub Form3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ComboBox5.Items.Clear()
        ComboBox6.Items.Clear()
        ComboBox9.Items.Clear()
        ComboBox13.Items.Clear()
        ComboBox15.Items.Clear()
        ComboBox16.Items.Clear()
        Do While ComboBox3.Items.Count > 2
            ComboBox3.Items.RemoveAt(2)
        Loop
    End Sub

    ''' <summary>
    ''' Handles Button1.Click, whatever its name says. It runs the same dispatch as the Lire menu
    ''' item: 0 plays without a balloon, 1 plays with one, and any other first line does nothing.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim car As String()
        ' An empty notification file has no car(0), so the index throws before any branch is
        ' chosen.
        car = System.IO.File.ReadAllLines(variable.notification)
        If car(0) = 0 Then
            nonotif()


        ElseIf car(0) = 1 Then
            lang1()

        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The context menu and Button1 are disabled first, so they stay off after this handler,
        ' whichever branch runs.
        ListBox1.ContextMenuStrip.Enabled = False
        Button1.Enabled = False
        ' Or evaluates both tests. Either an empty list or no selection stops the handler with
        ' only the message.
        If ListBox1.Items.Count = 0 Or ListBox1.SelectedItem Is Nothing Then
            MsgBox("Aucun Favori a été trouvez", MsgBoxStyle.Exclamation)
        Else

            Dim Selction As Object = ListBox1.SelectedItem
            ' Each favorite is a folder named by the list item. flux.txt is deleted first because
            ' Directory.Delete without the recursive flag fails on a folder that still holds
            ' files. Any other file in the folder would make it throw.
            Dim chemin As Object = variable.Favoris1 & Selction & "\flux.txt"
            Dim chemin1 As Object = variable.Favoris1 & Selction
            File.Delete(chemin)
            Directory.Delete(chemin1)
            ' SelectedItem is still readable here because the list is only cleared after the
            ' message.
            MsgBox("Le Favori: " & ListBox1.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

            '' ON CRÉER LA LISTBOX
            ListBox1.Items.Clear()
            ' The list is rebuilt from the folders that are left. FileInfo.Name keeps only the
            ' last path segment, so a folder path ending in \Radio is listed as Radio, in the
            ' order GetDirectories returns.
            Dim dir1 As String() = Directory.GetDirectories(variable.Favoris1)
            For Each fileName As String In dir1

                Dim file4 = New IO.FileInfo(fileName)

                ListBox1.Items.Add(file4.Name)

            Next
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The writer truncates Favoris2 on open. Because ListBox1 is cleared before the loop,
        ' nothing is written, and Favoris2 ends up empty along with the list.
        Dim sw As New StreamWriter(variable.Favoris2)
        ListBox1.Items.Clear()
        For Each line In ListBox1.Items

            sw.WriteLine(line)
        Next

        sw.Close()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The history file is reset to a single 0 line, and ListBox2 is cleared to match.
        Dim sw As New StreamWriter(variable.historique)
        sw.WriteLine(0)
        sw.Close()
        ListBox2.Items.Clear()
    End Sub
    Public Sub nonotif()
        Dim Selction As Object = ListBox1.SelectedItem
        Dim chemin As Object = variable.Favoris1 & Selction & "\flux.txt"
        Dim FILE() As String
        FILE = IO.File.ReadAllLines(chemin)
        TextBox3.Text = FILE(0)

        'video
        If TextBox3.Text.EndsWith(".mp4") Or TextBox3.Text.EndsWith(".avi") Or TextBox3.Text.EndsWith(".mkv") Or TextBox3.Text.EndsWith(".mov") Or TextBox3.Text.EndsWith(".wmv") Then
            Form1.AxWindowsMediaPlayer1.URL = FILE(0)
            Form1.AjoutéAuFavorisToolStripMenuItem.Enabled = True
            ' Opening the writer truncates the history file. The loop then writes every entry of
            ' Form1.ListBox1, so the file always mirrors that list, including the entry added
            ' below.
            Dim sw As New StreamWriter(variable.historique)
            Form1.ComboBox1.Text = " "
            Form1.TextBox1.Text = Form1.AxWindowsMediaPlayer1.URL
            Form1.PictureBox2.Hide()
            Form1.PictureBox7.Hide()
            Form1.PictureBox1.Hide()
            Form1.PictureBox4.Show()
            Form1.VitesseToolStripMenuItem.Enabled = True
            Form1.AllaiAToolStripMenuItem.Enabled = True
            Form1.PictureBox5.Enabled = True
            Form1.PictureBox6.Enabled = True
            Form1.PictureBox7.Enabled = True
            Form1.PauseToolStripMenuItem.Enabled = True
            Form1.StopToolStripMenuItem.Enabled = True
            Form1.PleinToolStripMenuItem.Enabled = True
            Form1.Text = "lecteur média: " & Form1.AxWindowsMediaPlayer1.currentMedia.name

            ' Each history entry is the media name, today's date and the time of day, separated by
            ' " : ".
            Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & Today & " : " & TimeOfDay)
            For Each line In Form1.ListBox1.Items

                sw.WriteLine(line)


            Next

            sw.Close()

            '' MUSIQUE
        ElseIf TextBox3.Text.EndsWith(".mp3") Then
            Form1.AxWindowsMediaPlayer1.URL = FILE(0)
            Form1.AjoutéAuFavorisToolStripMenuItem.Enabled = True
            Dim sw As New StreamWriter(variable.historique)
            Form1.TextBox1.Text = Form1.AxWindowsMediaPlayer1.URL


            Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & Today & " : " & TimeOfDay)
            For Each line In Form1.ListBox1.Items

                sw.WriteLine(line)


            Next

            sw.Close()
            Form1.PictureBox7.Hide()
            Form1.PictureBox2.Show()
            Form1.PictureBox1.Hide()
            Form1.PictureBox4.Show()
            ' For audio, the speed, go-to and fullscreen entries are disabled, and PictureBox2 is
            ' shown where the video path hides it.
            Form1.VitesseToolStripMenuItem.Enabled = False
            Form1.AllaiAToolStripMenuItem.Enabled = False
            Form1.PictureBox5.Enabled = True
            Form1.PictureBox6.Enabled = True
            Form1.PictureBox7.Enabled = True
            Form1.PleinToolStripMenuItem.Enabled = False
            Form1.PauseToolStripMenuItem.Enabled = True
            Form1.StopToolStripMenuItem.Enabled = True
            Form1.Text = "lecteur média: " & Form1.AxWindowsMediaPlayer1.currentMedia.name

        End If
        ' Closing runs Form3_FormClosed, which empties the favorite list that this method just
        ' read from.
        Me.Close()
    End Sub
    Public Sub lang1()
        ' Forwards unchanged to fr1, the path that shows a balloon.
        fr1()
    End Sub
    Public Sub fr1()
        ' Same lookup as nonotif: the selected folder name leads to flux.txt, whose first line is
        ' the media path.
        Dim Selction As Object = ListBox1.SelectedItem
        Dim chemin As Object = variable.Favoris1 & Selction & "\flux.txt"
        Dim FILE() As String
        FILE = IO.File.ReadAllLines(chemin)
        TextBox3.Text = FILE(0)

        'video
        If TextBox3.Text.EndsWith(".mp4") Or TextBox3.Text.EndsWith(".avi") Or TextBox3.Text.EndsWith(".mkv") Or TextBox3.Text.EndsWith(".mov") Or TextBox3.Text.EndsWith(".wmv") Then
            Form1.AxWindowsMediaPlayer1.URL = FILE(0)
            Form1.AjoutéAuFavorisToolStripMenuItem.Enabled = True
            ' As in nonotif, the history writer truncates the file here and is refilled from
            ' Form1.ListBox1 after the new entry is added.
            Dim sw As New StreamWriter(variable.historique)
            Form1.ComboBox1.Text = " "
            Form1.TextBox1.Text = Form1.AxWindowsMediaPlayer1.URL
            Form1.PictureBox2.Hide()
            Form1.PictureBox7.Hide()
            Form1.PictureBox1.Hide()
            Form1.PictureBox4.Show()
            Form1.VitesseToolStripMenuItem.Enabled = True
            Form1.AllaiAToolStripMenuItem.Enabled = True
            Form1.PictureBox5.Enabled = True
            Form1.PictureBox6.Enabled = True
            Form1.PictureBox7.Enabled = True
            Form1.PauseToolStripMenuItem.Enabled = True
            Form1.StopToolStripMenuItem.Enabled = True
            Form1.PleinToolStripMenuItem.Enabled = True
            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous regarder: " & Form1.AxWindowsMediaPlayer1.currentMedia.name
            ' The 1 passed is the balloon timeout in milliseconds. The title and text must be set
            ' before this call because it shows the current values.
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Form1.Text = "lecteur média: " & Form1.AxWindowsMediaPlayer1.currentMedia.name

            Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & Today & " : " & TimeOfDay)

            For Each line In Form1.ListBox1.Items

                sw.WriteLine(line)


            Next
            sw.Close()

            '' MUSIQUE
        ElseIf TextBox3.Text.EndsWith(".mp3") Then
            ' The audio path mirrors nonotif's, except that a balloon reading "vous écouter" is
            ' shown instead of the video wording.
            Form1.AxWindowsMediaPlayer1.URL = FILE(0)
            Form1.AjoutéAuFavorisToolStripMenuItem.Enabled = True
            Dim sw As New StreamWriter(variable.historique)
            Form1.TextBox1.Text = Form1.AxWindowsMediaPlayer1.URL


            Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & Today & " : " & TimeOfDay)

            For Each line In Form1.ListBox1.Items

                sw.WriteLine(line)


            Next
            sw.Close()
            Form1.PictureBox7.Hide()
            Form1.PictureBox2.Show()
            Form1.PictureBox1.Hide()
            Form1.PictureBox4.Show()
            Form1.VitesseToolStripMenuItem.Enabled = False
            Form1.AllaiAToolStripMenuItem.Enabled = False
            Form1.PictureBox5.Enabled = True
            Form1.PictureBox6.Enabled = True
            Form1.PictureBox7.Enabled = True
            Form1.PleinToolStripMenuItem.Enabled = False
            Form1.PauseToolStripMenuItem.Enabled = True
            Form1.StopToolStripMenuItem.Enabled = True
            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: " & Form1.AxWindowsMediaPlayer1.currentMedia.name
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Form1.Text = "lecteur média: " & Form1.AxWindowsMediaPlayer1.currentMedia.name

        End If
        ' Runs whether or not an extension matched, so an unsupported file just closes the form.
        Me.Close()
    End Sub

    Private Sub LireToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LireToolStripMenuItem.Click
        Dim car() As String
        car = System.IO.File.ReadAllLines(variable.notification)
        ' Same dispatch as Button6_Click: the notification flag picks the path with or without a
        ' balloon.
        If car(0) = 0 Then
            nonotif()


        ElseIf car(0) = 1 Then
            lang1()

        End If
    End Sub

    Private Sub SupprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerToolStripMenuItem.Click
        ' Same steps as Button5_Click: the menu and Button1 are disabled, the folder and its
        ' flux.txt are deleted, and the list is rebuilt from the folders left.
        ListBox1.ContextMenuStrip.Enabled = False
        Button1.Enabled = False
        If ListBox1.Items.Count = 0 Or ListBox1.SelectedItem Is Nothing Then
            MsgBox("Aucun Favori a été trouvez", MsgBoxStyle.Exclamation)
        Else

            Dim Selction As Object = ListBox1.SelectedItem
            Dim chemin As Object = variable.Favoris1 & Selction & "\flux.txt"
            Dim chemin1 As Object = variable.Favoris1 & Selction
            File.Delete(chemin)
            Directory.Delete(chemin1)
            MsgBox("Le Favori: " & ListBox1.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

            '' ON CRÉER LA LISTBOX
            ListBox1.Items.Clear()
            Dim dir1 As String() = Directory.GetDirectories(variable.Favoris1)
            For Each fileName As String In dir1

                Dim file4 = New IO.FileInfo(fileName)

                ListBox1.Items.Add(file4.Name)

            Next

        End If
    End Sub

    Private Sub ToutSupprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToutSupprimerToolStripMenuItem.Click

        Dim sw As New StreamWriter(variable.Favoris2)
        ' Only the selected entry leaves the list; with no selection, Remove gets Nothing and the
        ' list is unchanged. The writer opened above has already truncated Favoris2, and the
        ' remaining entries are written back to it. No folder under Favoris1 is touched.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        For Each line In ListBox1.Items
            sw.WriteLine(line)
        Next

        sw.Close()
    End Sub

End Class
