Imports System.IO
''' <summary>
''' Supprime un des autres profils (Form3.Button37) avec tout son dossier; le profil ouvert n'est pas
''' proposé.
''' </summary>
Public Class Form199
    Private Sub Form199_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        listeprofils()
    End Sub

    ''' <summary>
    ''' The list is filled with the folder names under dosprofils. coutprofils is read before the
    ''' open profile (nomprofils) is removed, so it counts every profile while the list offers only
    ''' the others. For example, folders A, B and C with B open give coutprofils = 3 and a list of A
    ''' and C.
    ''' </summary>
    Sub listeprofils()
        ComboBox1.Items.Clear()
        For Each Item In Directory.GetDirectories(dosprofils)
            Dim Di As DirectoryInfo = New DirectoryInfo(Item)
            ComboBox1.Items.Add(Di.Name)
        Next
        coutprofils = ComboBox1.Items.Count
        ComboBox1.Items.Remove(nomprofils)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez un profil", vbExclamation) : Exit Sub
        End If
        Dim nom As String = ComboBox1.SelectedItem
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment supprimer le profil: " & nom, MsgBoxStyle.YesNo)
        If g = vbYes Then
            ' The recursive delete removes the profile folder together with every file in it.
            Directory.Delete(dosprofils & nom, True)
            ' Listing again updates both the combo box and coutprofils before Form3's counter
            ' label is refreshed.
            listeprofils()
            Form3.Label43.Text = "Nombre de profils: " & coutprofils
            ' An empty list means only the open profile is left, so the switch-profile menu item
            ' is hidden.
            If ComboBox1.Items.Count = 0 Then
                Form1.ChangerDeProfilsToolStripMenuItem.Visible = False
            Else
                Form1.ChangerDeProfilsToolStripMenuItem.Visible = True
            End If
            MsgBox("Le profil: " & nom & " a bien été supprimer", vbInformation)
            Me.Close()
        End If
    End Sub
End Class
