' Shows the saved history lines in a list and lets the user wipe them. On load, the number on the
' first line of the theme file picks dark colours, colours held on Form1, or the designer
' defaults. Every line of the history file is then added to ListBox1. Clearing empties the file,
' this list and Form1's ListBox1 together, then closes the form.
Imports System.IO

Public Class Form29

    Private Sub Form29_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim fict() As String

        fict = File.ReadAllLines(variable.théme)

        ' The first line is converted to a number for this comparison. Non-numeric text throws
        ' InvalidCastException, and an empty theme file throws IndexOutOfRangeException.
        If fict(0) = 2 Then

            BackColor = Color.FromArgb(64, 64, 64)

            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White

            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White

        ElseIf fict(0) = 3 Then

            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else

        End If

        Dim sr = New StreamReader(variable.historique)
        ' Peek returns -1 at end of stream, so an empty history file adds no items.
        Do While sr.Peek() >= 0
            ListBox1.Items.Add(sr.ReadLine())
        Loop

        sr.Close()

    End Sub

    Private Sub Form29_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        ListBox1.Items.Clear()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Opening without append truncates the file, so it ends up zero-length.
        Dim sw As New StreamWriter(variable.historique)
        sw.Write(String.Empty)
        sw.Close()

        ListBox1.Items.Clear()
        Form1.ListBox1.Items.Clear()

        Me.Close()

    End Sub
End Class
