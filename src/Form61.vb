' Applies a color theme to this window when it loads, and closes the window when Button1 is
' clicked. On load, the first line of the file at variable.théme picks the theme. A value of 2
' gives a fixed dark gray scheme with white text. A value of 3 copies the custom back and fore
' colors kept in Form1's fields. Any other value keeps the designer colors.
Imports System.IO

Public Class Form61
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form61_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The whole file is read on every load, but only its first line decides the theme.
        Dim lines() As String = File.ReadAllLines(variable.théme)
        ' The line is a string compared with a number, so VB converts it implicitly, and a line
        ' reading 2 matches this branch.
        If lines(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)

            Me.Button1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.ForeColor = Color.White
            Me.Label1.ForeColor = Color.White
            Me.Label2.ForeColor = Color.White
            Me.Label3.ForeColor = Color.White
            Me.Label4.ForeColor = Color.White

        ElseIf lines(0) = 3 Then
            ' FromArgb takes alpha first, then red, green and blue, so each of Form1's fields must
            ' lie between 0 and 255 or the call throws.
            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Me.Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label3.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label4.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        End If
    End Sub
End Class
