Imports System.IO

''' <summary>
''' Les séries téléchargées (dossérie), hors connexion: choisir la série, la saison et l'épisode et le
''' regarder dans le lecteur principal comme Form92.
''' </summary>
Public Class Form181
    Private Sub Form181_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            ' Both loops give every listed control the same colour, so a new control only needs to
            ' be added to the right array.
            For Each texte As Control In {Label1, Label2, Label3}
                texte.ForeColor = Color.White
            Next
            For Each liste As Control In {ListBox1, ComboBox1, ComboBox2, Button1}
                liste.BackColor = Color.FromArgb(64, 64, 64)
                liste.ForeColor = Color.White
            Next
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            For Each texte As Control In {Label1, Label2, Label3}
                texte.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Next
            For Each liste As Control In {ListBox1, ComboBox1, ComboBox2, Button1}
                liste.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
                liste.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Next
        End If
        ' The lists are cleared first so that loading the form again does not add the series
        ' twice.
        ListBox1.Items.Clear()
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        Label3.Text = ""
        'un dossier par série, que formséries crée au téléchargement
        For Each dossier As String In Directory.GetDirectories(dossérie)
            ListBox1.Items.Add(Path.GetFileName(dossier))
        Next
        If ListBox1.Items.Count = 0 Then
            MsgBox("Aucune série télécharger", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Choosing another series resets the season list, the episode list and the last-watched
        ' text before they are rebuilt.
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        Label3.Text = ""
        If ListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        'un sous-dossier par saison décompressée par Form190 ("Saison 1"...)
        For Each dossier As String In Directory.GetDirectories(dossérie & "/" & ListBox1.SelectedItem)
            ComboBox1.Items.Add(Path.GetFileName(dossier))
        Next
        'où la série en est restée: Saison.txt et épisode.txt de Timer24 (Form1)
        Dim fichiersaison As String = dossérie & "\" & ListBox1.SelectedItem & "\Saison.txt"
        Dim fichierepisode As String = dossérie & "\" & ListBox1.SelectedItem & "\épisode.txt"
        If File.Exists(fichiersaison) And File.Exists(fichierepisode) Then
            Dim saisonlue As String() = File.ReadAllLines(fichiersaison)
            Dim episodelu As String() = File.ReadAllLines(fichierepisode)
            Label3.Text = "Dernier épisode regardé: Saison " & saisonlue(0) & " Épisode " & episodelu(0) & " (" & episodelu(1) & " / " & episodelu(3) & ")"
            ' This selection works only if a folder named exactly "Saison " plus the saved number
            ' exists. Otherwise SelectedIndex stays -1 and the check below picks the first season.
            ComboBox1.SelectedItem = "Saison " & saisonlue(0)
        End If
        If ComboBox1.SelectedIndex = -1 And ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ComboBox2.Items.Clear()
        If ComboBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Episodes are numbered from 1 up to the count of files in the season folder, whatever the
        ' files are named. For example, a folder with 5 files gives "Épisode 1" to "Épisode 5".
        For i As Integer = 1 To Directory.GetFiles(dossérie & "/" & ListBox1.SelectedItem & "/" & ComboBox1.SelectedItem).Length
            ComboBox2.Items.Add("Épisode " & i)
        Next
        If ComboBox2.Items.Count > 0 Then
            ' Form92.episodeencours is treated as a 1-based episode number, so subtracting 1 turns
            ' it into the list index.
            ComboBox2.SelectedIndex = Form92.episodeencours(ListBox1.SelectedItem, ComboBox1.SelectedItem) - 1
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox2.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Form92.lire receives the 1-based episode number: SelectedIndex 2 plays episode 3.
        Form92.lire(ListBox1.SelectedItem, ComboBox1.SelectedItem, ComboBox2.SelectedIndex + 1)
        Me.Close()
        'ouverte depuis séries: elle se ferme aussi pour laisser voir le lecteur
        If séries.Visible Then
            séries.Close()
        End If
    End Sub
End Class
