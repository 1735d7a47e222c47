Imports System.IO

''' <summary>
''' Regarder une saison téléchargée dans le lecteur principal. Form190 l'ouvre à la fin du téléchargement
''' (case "Regarder à la fin du téléchargement" de formséries); formséries et Form181 appellent lire().
''' Les épisodes sont les fichiers que Form190 renomme: dossérie/nom/Saison N/nom Saison N Épisode M.m4v.
''' </summary>
Public Class Form92
    Dim nom As String = ""
    Dim saison As String = ""

    Private Sub Form92_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        'la saison que formséries vient de télécharger
        nom = formséries.nom
        saison = formséries.ComboBox1.SelectedItem
        Label1.Text = nom & " : " & saison
        Text = nom
        ListBox1.Items.Clear()
        For i As Integer = 1 To Directory.GetFiles(dossérie & "/" & nom & "/" & saison).Length
            ListBox1.Items.Add("Épisode " & i)
        Next
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = episodeencours(nom, saison) - 1
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        lire(nom, saison, ListBox1.SelectedIndex + 1)
        Me.Close()
        formséries.Close()
        séries.Close()
    End Sub

    ''' <summary>
    ''' Lit un épisode dans Form1. Le titre "nom : Saison N : Épisode M" et seriesencours /
    ''' seriesencourssaison / seriesencourssaisonnbep servent à Timer24 de Form1, qui enregistre
    ''' l'épisode en cours dans dossérie\nom\Saison.txt et épisode.txt.
    ''' </summary>
    Public Sub lire(ByVal serie As String, ByVal saisonserie As String, ByVal episode As Integer)
        Dim dossaison As String = dossérie & "/" & serie & "/" & saisonserie
        Form71.lirefilm(dossaison & "/" & serie & " " & saisonserie & " Épisode " & episode & ".m4v", serie)
        Form1.seriesencours = serie
        Form1.seriesencourssaison = saisonserie.Replace("Saison ", "")
        Form1.seriesencourssaisonnbep = Directory.GetFiles(dossaison).Length
        Form1.series1ep = 0
        Form1.TextBox1.Text = serie & "série"
        Form1.Text = lecteurnom & ": " & serie & " : " & saisonserie & " : Épisode " & episode
        Form1.Timer24.Start()
    End Sub

    ''' <summary>
    ''' L'épisode où la série en est restée dans cette saison (Saison.txt et épisode.txt écrits par
    ''' Timer24 de Form1), 1 sinon.
    ''' </summary>
    Public Function episodeencours(ByVal serie As String, ByVal saisonserie As String) As Integer
        Dim fichiersaison As String = dossérie & "\" & serie & "\Saison.txt"
        Dim fichierepisode As String = dossérie & "\" & serie & "\épisode.txt"
        If File.Exists(fichiersaison) And File.Exists(fichierepisode) Then
            If "Saison " & File.ReadAllLines(fichiersaison)(0) = saisonserie Then
                Dim episode As Integer = File.ReadAllLines(fichierepisode)(0)
                If episode <= Directory.GetFiles(dossérie & "/" & serie & "/" & saisonserie).Length Then
                    Return episode
                End If
            End If
        End If
        Return 1
    End Function
End Class
