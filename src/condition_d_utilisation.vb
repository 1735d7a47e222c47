Imports System.IO

Public Class condition_d_utilisation

    Private Sub condition_d_utilisation_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tablignes() As String = IO.File.ReadAllLines(théme)

        If tablignes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)

            Me.TextBox1.ForeColor = Color.White

            Me.TextBox1.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf tablignes(0) = 3 Then

            ' Theme 3 builds its colors from components held on Form1, and each component must lie
            ' between 0 and 255 or FromArgb throws.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Me.TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            Me.TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

        Else

        End If
    End Sub
End Class
