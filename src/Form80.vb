' Lists the files of the folder in variable.discté in a combo box and deletes the selected one
' when Button1 is clicked. Colours come from a theme number on the first line of the file named by
' variable.théme. Deleting also stops Form21's player, resets its play and pause menu items and
' refills Form21's combo box from the same folder. This list is cleared on closing, so each load
' fills it again.
Imports System.ComponentModel

Public Class Form80
    Private Sub Form80_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim thèmeVal As String() = IO.File.ReadAllLines(variable.théme)


        ' The string line is compared with a number: 2 gives a fixed dark grey, 3 uses Form1's
        ' stored ARGB fields, and any other value keeps the designer colours.
        If thèmeVal(0) = (2) Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.ForeColor = Color.White
            Me.Label1.ForeColor = Color.White
            Me.ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Me.ComboBox1.ForeColor = Color.White
        ElseIf thèmeVal(0) = (3) Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else
        End If

        ' Only files directly in the folder are listed, by name without their path.
        Dim FolderDictee() As String = IO.Directory.GetFiles(variable.discté)

        For Each FileDictee In FolderDictee
            Dim FileNameInfoDictee As New IO.FileInfo(FileDictee)

            Me.ComboBox1.Items.Add(FileNameInfoDictee.Name)

        Next

    End Sub

    Private Sub Form80_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Me.ComboBox1.Items.Clear()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Form21.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Form21.PictureBox3.Show()
        Form21.PlayToolStripMenuItem.Enabled = True
        Form21.PausseToolStripMenuItem.Enabled = False


        ' The path is joined by plain concatenation, so variable.discté must end with a separator.
        Dim diseknameDele As Object = variable.discté & ComboBox1.SelectedItem
        ' This count includes subfolders, unlike the top-level listing used to refill Form21.
        Dim nombrediseste As Integer = IO.Directory.GetFiles(variable.discté, "*.*", IO.SearchOption.AllDirectories).Length
        ' In VB, an empty selection (Nothing) equals "", so it reaches this warning.
        If Me.ComboBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner une dictée", MsgBoxStyle.Exclamation)
        Else
            ' With a single file, deleting it leaves nothing to list, so both lists are just
            ' cleared.
            If nombrediseste = 1 Then
                IO.File.Delete(diseknameDele)
                Me.ComboBox1.Items.Clear()
                Form21.ComboBox1.Items.Clear()
            Else
                IO.File.Delete(diseknameDele)
                Form21.ComboBox1.Items.Clear()
                Dim dictee() As String = IO.Directory.GetFiles(variable.discté)
                For Each datedis In dictee
                    Dim SDdicte3s As New IO.FileInfo(datedis)
                    Form21.ComboBox1.Items.Add(SDdicte3s.Name)
                Next
                ' SelectedItem still holds the name here, because only Form21's list was cleared.
                MsgBox("La dictée: " & Me.ComboBox1.SelectedItem & " a été supprimer", MsgBoxStyle.Information)
            End If
            Me.Close()
        End If

    End Sub
End Class
