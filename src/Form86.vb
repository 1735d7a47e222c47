' Styles and fills a small window for the item selected in Form1.ComboBox1. On load, the first
' line of the theme file picks the colours: 2 gives a fixed dark grey with white labels, 3 copies
' Form1's stored ARGB components, and any other value keeps the designer colours. The selected
' item becomes the window title and Label2's text, and also names the folder under variable.radio
' that may hold photo.png. Closing releases that photo.
Imports System.ComponentModel
Imports System.IO

Public Class Form86
    Private Sub Form86_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim object2() As String = File.ReadAllLines(variable.théme)
        ' The string line is converted to a number for this comparison, so an empty theme file or
        ' a non-numeric first line throws here.
        If object2(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf object2(0) = 3 Then
            ' Color.FromArgb takes alpha first and throws if any component lies outside 0 to 255.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        Else

        End If
        Me.Text = Form1.ComboBox1.SelectedItem
        Label2.Text = Me.Text
        Dim url As String = variable.radio
        Dim radio As Object = Form1.ComboBox1.SelectedItem

        ' The parts are joined with no separator added, so for an item "Jazz" the path is
        ' variable.radio followed directly by "Jazz/photo.png".
        If IO.File.Exists(url & radio & "/photo.png") = True Then
            PictureBox1.Image = Image.FromFile(url & radio & "/photo.png")
        Else
        End If


    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Text is the form's caption, which Load set to the same value as Label2.
        MsgBox(Text)
    End Sub

    Private Sub Form86_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Disposing the image releases the lock Image.FromFile holds on photo.png. The disposed
        ' image is removed too, or the next opening of this window would draw it again; so after
        ' a first closing the designer's default image is gone and Image can be Nothing here.
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
    End Sub
End Class
