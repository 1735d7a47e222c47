Imports System.IO

''' <summary>
''' Modifie une playlist: ajoute des musiques dans son dossier ou en supprime.
''' </summary>
Public Class Form183
    Private Sub Form183_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        Dim themes = File.ReadAllLines(théme)
        If themes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White
            ListBox1.ForeColor = Color.White
            Button1.ForeColor = Color.White
            Button2.ForeColor = Color.White
        ElseIf themes(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        ' Each folder under dosplaylist is one playlist, and its folder name is the entry shown in
        ' ComboBox1.
        ComboBox1.Items.Clear()
        ListBox1.Items.Clear()
        For Each dossier In Directory.GetDirectories(dosplaylist)
            Dim directoryIn As New DirectoryInfo(dossier)
            ComboBox1.Items.Add(directoryIn.Name)
        Next
    End Sub

    ''' <summary>
    ''' Les musiques de la playlist choisie, par nom de fichier.
    ''' </summary>
    Sub listemusique()
        ' The list is rebuilt from disk on every call, and only *.mp3 files are shown. The path
        ' joins dosplaylist and the playlist name with no separator, which relies on dosplaylist
        ' ending with one.
        ListBox1.Items.Clear()
        For Each fichier In Directory.GetFiles(dosplaylist & ComboBox1.SelectedItem, "*.mp3")
            Dim fichierIn As New FileInfo(fichier)
            ListBox1.Items.Add(fichierIn.Name)
        Next
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Clearing ComboBox1 can raise this event with no selection, so the list is only filled
        ' when a playlist is chosen.
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        listemusique()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedItem Is Nothing Then
            MsgBox("Aucune playlist sélectionnez", MsgBoxStyle.Critical)
        ElseIf OpenFileDialog1.ShowDialog = DialogResult.OK Then
            For Each fichier In OpenFileDialog1.FileNames
                Dim fichierIn As New FileInfo(fichier)
                ' Overwrite is True, so adding a file whose name already exists in the playlist
                ' replaces the old copy instead of throwing. Copied files that are not .mp3 go
                ' into the folder but never appear in the list.
                File.Copy(fichier, dosplaylist & ComboBox1.SelectedItem & "\" & fichierIn.Name, True)
            Next
            ' The list is reloaded from the folder, so it shows what is actually on disk after the
            ' copies.
            listemusique()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' ListBox1.Text is the text of the selected item and is empty when nothing is selected,
        ' which is what this check relies on.
        If ListBox1.Text = "" Then
            MsgBox("Aucune musique sélectionnez", MsgBoxStyle.Critical)
        Else
            Dim m As MsgBoxResult
            m = MsgBox("Voulez-vous vraiment supprimer la musique: " & ListBox1.Text & " de la playlist: " & ComboBox1.SelectedItem & " ?", MsgBoxStyle.YesNo)
            If m = MsgBoxResult.Yes Then
                ' The file itself is deleted from the playlist folder, not just removed from the
                ' list. Reloading the list then shows it gone.
                File.Delete(dosplaylist & ComboBox1.SelectedItem & "\" & ListBox1.Text)
                listemusique()
            End If
        End If
    End Sub
End Class
