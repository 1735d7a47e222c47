Imports System.IO

''' <summary>
''' Supprime une playlist: son dossier dans dosplaylist et les musiques qu'il contient.
''' </summary>
Public Class supprimerplaylist
    Private Sub supprimerplaylist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        Dim themes = File.ReadAllLines(théme)
        ' The first line of théme is compared as a number. Only 2 and 3 change the colors; any
        ' other value keeps the designer colors.
        If themes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White
        ElseIf themes(0) = 3 Then
            ' Form1's color fields are read when this form loads, so later theme changes apply
            ' only the next time it opens.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        ComboBox1.Items.Clear()
        ' Each folder under dosplaylist is one playlist, listed by its name only.
        For Each dossier In Directory.GetDirectories(dosplaylist)
            Dim directoryIn As New DirectoryInfo(dossier)
            ComboBox1.Items.Add(directoryIn.Name)
        Next
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Losing the selection also raises this event with nothing selected, and that case is
        ' ignored.
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        Dim m As MsgBoxResult
        m = MsgBox("Voulez-vous vraiment supprimer la playlist: " & ComboBox1.SelectedItem & " ?", MsgBoxStyle.YesNo)
        If m = MsgBoxResult.Yes Then
            Dim nom As String = ComboBox1.SelectedItem
            ' The recursive delete removes the folder together with every music file and subfolder
            ' inside it.
            Directory.Delete(dosplaylist & nom, True)
            MsgBox("La playlist: " & nom & " a bien été supprimer", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub
End Class
