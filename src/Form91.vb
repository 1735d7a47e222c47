Imports System.IO

''' <summary>
''' Les favoris du mini lecteur (Form8, Option > Afficher les Favoris): un dossier par favori dans
''' Favoris1, dont flux.txt garde en ligne 1 le média ou le flux (Form90 les écrit). Lire joue le
''' favori choisi dans Form8, comme Ouvrir une musique le fait pour un fichier.
''' </summary>
Public Class Form91
    Private Sub Form91_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim line = File.ReadAllLines(variable.théme)
        If line(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf line(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        'liste des favoris
        ListBox1.Items.Clear()
        For Each dossier As String In Directory.GetDirectories(variable.Favoris1)
            Dim favori As New IO.FileInfo(dossier)
            ListBox1.Items.Add(favori.Name)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Aucun Favori a été sélectionner", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        lire()
    End Sub

    ''' <summary>
    ''' Joue la ligne 1 du flux.txt du favori dans Form8, avec l'état de Form8.ouvrirfr / ouvrirn
    ''' (ligne d'historique, titre, et la bulle quand notification vaut 1).
    ''' </summary>
    Sub lire()
        Dim chemin As String = variable.Favoris1 & ListBox1.SelectedItem & "\flux.txt"
        Dim fichier() As String = File.ReadAllLines(chemin)
        Dim contenun() As String = File.ReadAllLines(variable.notification)
        Form8.GunaMetroTrackBar1.Enabled = True
        Form8.AjoutterAuFavorisToolStripMenuItem.Enabled = True
        Form8.ComboBox1.DropDownStyle = ComboBoxStyle.Simple
        Form8.ComboBox1.SelectedText = ("")
        Form8.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        Dim sw As New StreamWriter(historique)
        Form8.AxWindowsMediaPlayer1.URL = fichier(0)
        Form8.TextBox1.Text = fichier(0)
        Form8.PauseToolStripMenuItem.Enabled = True
        Form8.StopToolStripMenuItem.Enabled = True
        Form8.PlayToolStripMenuItem.Enabled = False
        Form8.PictureBox3.Hide()
        Form8.PictureBox2.Show()
        Form8.PictureBox2.Enabled = True
        Form8.PictureBox3.Enabled = True
        Form8.PictureBox4.Enabled = True
        Form8.VitesseToolStripMenuItem.Enabled = True
        Form8.AllerToolStripMenuItem.Enabled = True
        Form8.Text = "Mini lecteur: " + Form8.AxWindowsMediaPlayer1.currentMedia.name
        Form1.ListBox1.Items.Add(Form8.AxWindowsMediaPlayer1.currentMedia.name + " : " & Today & " : " & TimeOfDay)
        Dim item4 As Object
        For Each item4 In Form1.ListBox1.Items
            sw.WriteLine(item4)
        Next
        sw.Close()
        If contenun(0) = 1 Then
            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: " + Form8.AxWindowsMediaPlayer1.currentMedia.name
            Form1.NotifyIcon1.ShowBalloonTip(1)
        End If
        Me.Close()
    End Sub
End Class
