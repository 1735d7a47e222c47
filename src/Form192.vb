' Lets the user pick a playlist folder and see its files. On load, the first line of the theme
' file sets the colors, and the combo box is filled with the subfolder names of the playlist
' directory; the form closes if there are none. Picking a playlist lists its file names and opens
' Form191 modally.
Imports System.ComponentModel
Imports System.IO

Public Class Form192
    Private Sub Form192_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim t() As String = System.IO.File.ReadAllLines(variable.théme)
        ' A value of 2 gives a fixed dark gray, 3 uses the ARGB parts stored on Form1, and any
        ' other value keeps the designer colors.
        If t(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White
        ElseIf t(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ' Only folder names are stored, so the selection handler rebuilds the full path by joining
        ' with "/".
        For Each dirs In Directory.GetDirectories(variable.dosplaylist)
            Dim prog As New DirectoryInfo(dirs)
            ComboBox1.Items.Add(prog.Name)
        Next
        If ComboBox1.Items.Count = 0 Then
            MsgBox("Aucune playlist trouvez", MsgBoxStyle.Critical)
            Me.Close()
        End If
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ListBox1.Items.Clear()
        For Each file In Directory.GetFiles(variable.dosplaylist & "/" & ComboBox1.SelectedItem)
            Dim prog As New DirectoryInfo(file)
            ListBox1.Items.Add(prog.Name)
        Next
        If ListBox1.Items.Count = 0 Then
            MsgBox("Aucune musique trouvez dans: " & ComboBox1.SelectedItem, MsgBoxStyle.Critical)
        Else
            Form191.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Load appends without clearing, so emptying both lists here keeps a reused instance from
    ''' listing entries twice.
    ''' </summary>
    Private Sub Form192_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ListBox1.Items.Clear()
        ComboBox1.Items.Clear()
    End Sub
End Class
