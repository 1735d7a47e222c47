' Shows a picture and a text, themed from the first line of the théme file: value 2 gives dark
' grey and 3 gives the custom colors stored on Form1. The context menu item saves the picture to a
' path chosen in a save dialog. Button1 copies TextBox1's text to the clipboard, announces this
' through Form1's tray icon with the item selected in Drive.ListBox1, and closes the form.
Imports System.IO

Public Class Form135
    Private Sub Form135_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Theme() As String = File.ReadAllLines(théme)
        If Theme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White


            ' The menu item is themed separately from the strip, since its own colors are drawn
            ' over the strip's background.
            ContextMenuStrip1.BackColor = Color.FromArgb(64, 64, 64)

            EnregsiterLimageSousToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            EnregsiterLimageSousToolStripMenuItem.ForeColor = Color.White
        ElseIf Theme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ContextMenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            EnregsiterLimageSousToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            EnregsiterLimageSousToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            PictureBox1.Image.Save(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub EnregsiterLimageSousToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnregsiterLimageSousToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' No format argument is passed, so the extension typed in the dialog does not choose
            ' the encoding.
            PictureBox1.Image.Save(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        ' Clipboard.SetText rejects an empty string, so TextBox1 must hold text when the button is
        ' pressed.
        Clipboard.SetText(TextBox1.Text())
        Form1.NotifyIcon1.BalloonTipTitle = "Lient"
        Form1.NotifyIcon1.BalloonTipText = "Le lient vert: " & Drive.ListBox1.SelectedItem & " a été copier"
        ' A timeout of 0 leaves the display time to the system's minimum.
        Form1.NotifyIcon1.ShowBalloonTip(0)
        Me.Close()

    End Sub
End Class
