' Lets the user choose, with a checkbox, a start value that is saved to a file, styles the form
' from a theme file, and cycles preview images on a timer. On load, the first line of the theme
' file selects dark colors (2) or colors held on Form1 (3). Any other value keeps the designer
' colors. The button saves the value and hands control to Form134.
Imports System.IO

Public Class Form77
    Dim start As Integer = 0
    ''' <summary>
    ''' Holds the index of the next image to show. Starting at 1 makes the first tick show
    ''' menusombre, not menunormal.
    ''' </summary>
    Dim imgsw As Integer = 1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CheckBox1.Checked Then
            start = 22
        Else
            start = 0
        End If
        ' A StreamWriter opened on a path replaces the file's contents, so afterwards the file
        ' holds only this one value.
        Dim writereader As New StreamWriter(startpage)
        writereader.WriteLine(start)
        writereader.Close()
        Me.Close()
        Form134.Show()
    End Sub

    Private Sub Form77_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tableau As String() = File.ReadAllLines(théme)
        If tableau(0) = 2 Then
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            CheckBox1.ForeColor = Color.White
        ElseIf tableau(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Shows one image per tick, stepping through indexes 0 to 4 and then wrapping back to 0.
        If imgsw = 0 Then
            PictureBox1.Image = My.Resources.menunormal
            imgsw = imgsw + 1
        ElseIf imgsw = 1 Then
            PictureBox1.Image = My.Resources.menusombre
            imgsw = imgsw + 1
        ElseIf imgsw = 2 Then
            PictureBox1.Image = My.Resources.menufilm
            imgsw = imgsw + 1
        ElseIf imgsw = 3 Then
            PictureBox1.Image = My.Resources.menumusique
            imgsw = imgsw + 1
        ElseIf imgsw = 4 Then
            PictureBox1.Image = My.Resources.menupara
            imgsw = 0
        End If
    End Sub
End Class
