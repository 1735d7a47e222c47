Imports System.IO

''' <summary>
''' Crée une playlist: un dossier dosplaylist\nom où sont copiées les musiques choisies.
''' ListBox1 garde le chemin complet de chaque musique choisie.
''' </summary>
Public Class addplaylist
    ''' <summary>
    ''' Applies the colour theme read from the first line of the théme file, then empties the name
    ''' box and the list so each opening starts with no playlist in progress.
    ''' </summary>
    Private Sub addplaylist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        Dim themes = File.ReadAllLines(théme)
        ' themes(0) is a String compared with a number, so VB converts the line to a number first;
        ' a non-numeric first line throws InvalidCastException, and an empty file throws on the
        ' index.
        If themes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            TextBox1.ForeColor = Color.White
            ListBox1.ForeColor = Color.White
            Button1.ForeColor = Color.White
            Button2.ForeColor = Color.White
        ElseIf themes(0) = 3 Then
            ' Color.FromArgb throws ArgumentException if any of Form1's four stored components
            ' lies outside 0 to 255.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        TextBox1.Clear()
        ListBox1.Items.Clear()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' FileNames gives the full path of every chosen file; each click appends, so files
            ' from several folders, and the same file twice, can build up.
            For Each fichier In OpenFileDialog1.FileNames
                ListBox1.Items.Add(fichier)
            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim nom As String = TextBox1.Text
        ' Même règle de nom que l'importation de Form12: un seul dossier dans dosplaylist.
        If Not Form12.nomplaylistvalide(nom) Then
            MsgBox("Le nom de la playlist n'est pas valide", MsgBoxStyle.Critical)
        ElseIf Directory.Exists(dosplaylist & nom) Then
            MsgBox("La playlist: " & nom & " existe déjà", MsgBoxStyle.Critical)
        ElseIf ListBox1.Items.Count = 0 Then
            MsgBox("Aucune musique sélectionnez", MsgBoxStyle.Critical)
        Else
            Directory.CreateDirectory(dosplaylist & nom & "\")
            For Each fichier In ListBox1.Items
                Dim fichierIn As New FileInfo(fichier)
                ' Each file keeps only its own name in the playlist; with overwrite True, two
                ' chosen files sharing a name from different folders leave just the later one. If
                ' a copy throws, the folder stays partly filled and the name then counts as
                ' existing on a retry.
                File.Copy(fichier, dosplaylist & nom & "\" & fichierIn.Name, True)
            Next
            MsgBox("La playlist: " & nom & " a bien été créer", MsgBoxStyle.Information)
            ' The form closes only after every copy succeeded; each error branch above keeps it
            ' open with the name and list intact.
            Me.Close()
        End If
    End Sub
End Class
