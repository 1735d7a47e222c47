Imports System.IO

''' <summary>
''' Les favoris du lecteur (Form1, Afficher les favoris): un dossier par favori dans Favoris1, dont flux.txt
''' garde en ligne 1 le média ou le flux (Form89 les écrit). Lire joue le favori choisi dans Form1. Form1
''' reste désactivée tant que cette fenêtre est ouverte.
''' </summary>
Public Class favoris
    Private Sub favoris_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
    ''' Joue la ligne 1 du flux.txt du favori dans Form1, comme Form3 le fait pour un favori (une musique
    ''' .mp3 ou une vidéo), avec la ligne d'historique et la bulle quand notification vaut 1.
    ''' </summary>
    Sub lire()
        Dim chemin As String = variable.Favoris1 & ListBox1.SelectedItem & "\flux.txt"
        Dim fichier() As String = File.ReadAllLines(chemin)
        Dim sw As New StreamWriter(historique)
        Form1.AxWindowsMediaPlayer1.URL = fichier(0)
        Form1.AjoutéAuFavorisToolStripMenuItem.Enabled = True
        Form1.TextBox1.Text = Form1.AxWindowsMediaPlayer1.URL
        If fichier(0).EndsWith(".mp3") Then
            '' MUSIQUE
            Form1.PictureBox2.Show()
            Form1.VitesseToolStripMenuItem.Enabled = False
            Form1.AllaiAToolStripMenuItem.Enabled = False
            Form1.PleinToolStripMenuItem.Enabled = False
        Else
            'video
            Form1.ComboBox1.Text = " "
            Form1.PictureBox2.Hide()
            Form1.VitesseToolStripMenuItem.Enabled = True
            Form1.AllaiAToolStripMenuItem.Enabled = True
            Form1.PleinToolStripMenuItem.Enabled = True
        End If
        Form1.PictureBox7.Hide()
        Form1.PictureBox1.Hide()
        Form1.PictureBox4.Show()
        Form1.PictureBox5.Enabled = True
        Form1.PictureBox6.Enabled = True
        Form1.PictureBox7.Enabled = True
        Form1.PauseToolStripMenuItem.Enabled = True
        Form1.StopToolStripMenuItem.Enabled = True
        Form1.Text = lecteurnom & ": " & Form1.AxWindowsMediaPlayer1.currentMedia.name
        Form1.ListBox1.Items.Add(Form1.AxWindowsMediaPlayer1.currentMedia.name & " : " & Today & " : " & TimeOfDay)
        For Each item In Form1.ListBox1.Items
            sw.WriteLine(item)
        Next
        sw.Close()
        Form1.noti2()
        Me.Close()
    End Sub

    Private Sub favoris_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Form1.Enabled = True
    End Sub
End Class
