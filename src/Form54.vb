Imports System.IO

Public Class Form54
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form54_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The theme file must exist and hold at least one line, or Load throws before any colour
        ' changes.
        Dim théme = IO.File.ReadAllLines(variable.théme)
        ' The first line is converted to a number, so "2" matches. Values other than 2 and 3 keep
        ' the designer colours.
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.ForeColor = Color.White
            Me.Label1.ForeColor = Color.White
            Me.Label2.ForeColor = Color.White
            Me.Label3.ForeColor = Color.White
            Me.Label4.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            ' Form1's custom colours are read once, at load. Any component outside 0 to 255 makes
            ' FromArgb throw.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else
        End If
    End Sub
End Class
