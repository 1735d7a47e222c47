' Shows a small themed window whose only action is closing itself. On load it reads the file named
' by théme and takes its first line as the theme number. A value of 2 gives a fixed dark grey
' background with white text. A value of 3 copies the custom background and text colours held on
' Form1. Any other value keeps the designer colours.
Imports System.IO

Public Class Form63


    ''' <summary>
    ''' Closes the window, so a caller that opened it with ShowDialog, such as Form68, resumes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub Form63_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim themeuti() As String
        ' An empty theme file has no first line, so indexing themeuti(0) below throws.
        themeuti = System.IO.File.ReadAllLines(théme)

        ' The string line is compared with a number, so VB converts it numerically: " 2" or "2.0"
        ' still match, while non-numeric text throws a conversion error.
        If themeuti(0) = 2 Then
            Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button1.ForeColor = System.Drawing.Color.White
            Label1.ForeColor = System.Drawing.Color.White
            Label2.ForeColor = System.Drawing.Color.White
            Label3.ForeColor = System.Drawing.Color.White
            Label4.ForeColor = System.Drawing.Color.White

        ElseIf themeuti(0) = 3 Then

            ' FromArgb takes alpha first, then red, green and blue, and each Form1 value must lie
            ' within 0 to 255 or the call throws.
            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else

        End If


    End Sub
End Class
