' Recolors this form on load from a theme code on the first line of the file at variable.théme.
' Code 2 gives a dark gray background with white labels, code 3 copies custom ARGB components held
' on Form1, and any other code keeps the designer colors.
Imports System.IO
Public Class raccourci

    Private Sub raccourci_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The file is read again on every load, and an empty file gives an empty array, so
        ' theme(0) throws IndexOutOfRangeException.
        Dim theme = IO.File.ReadAllLines(variable.théme)
        ' The line text is converted to a number for this comparison, so "2" matches but
        ' non-numeric text throws InvalidCastException.
        If theme(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            Label6.ForeColor = Color.White
            Label7.ForeColor = Color.White
        ElseIf theme(0) = 3 Then
            ' Each component read from Form1 must lie in 0–255, or Color.FromArgb throws
            ' ArgumentException.
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
    End Sub
End Class
