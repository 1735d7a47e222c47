Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Exporte une playlist dans le zip que l'importation de Form12 lit: nom.txt (le nom de la
''' playlist) et les musiques de son dossier.
''' </summary>
Public Class exportplaylist
    Private Sub exportplaylist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        Dim themes = File.ReadAllLines(théme)
        If themes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White
        ElseIf themes(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        ComboBox1.Items.Clear()
        For Each dossier In Directory.GetDirectories(dosplaylist)
            Dim directoryIn As New DirectoryInfo(dossier)
            ComboBox1.Items.Add(directoryIn.Name)
        Next
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        SaveFileDialog1.FileName = ComboBox1.SelectedItem & ".zip"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            creerzip(ComboBox1.SelectedItem, SaveFileDialog1.FileName)
            MsgBox("La playlist: " & ComboBox1.SelectedItem & " a bien été exporter", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Écrit le zip d'une playlist (nom.txt puis les fichiers de dosplaylist\nom). Form193 s'en
    ''' sert aussi pour le zip mis en ligne dans le store.
    ''' </summary>
    Public Shared Sub creerzip(nom As String, fichierzip As String)
        If File.Exists(fichierzip) Then
            File.Delete(fichierzip)
        End If
        Dim archive As ZipArchive = ZipFile.Open(fichierzip, ZipArchiveMode.Create)
        Dim sw As New StreamWriter(archive.CreateEntry("nom.txt").Open())
        sw.WriteLine(nom)
        sw.Close()
        For Each fichier In Directory.GetFiles(dosplaylist & nom)
            Dim fichierIn As New FileInfo(fichier)
            archive.CreateEntryFromFile(fichier, fichierIn.Name)
        Next
        archive.Dispose()
    End Sub
End Class
