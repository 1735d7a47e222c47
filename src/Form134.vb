' Applies a color scheme chosen by the first line of the théme file, titles the window with
' lecteurnom, and, while openmenu is 0, keeps Form1 disabled from load until closing. Closing
' re-enables Form1 under the same test and then resets openmenu to 0, so a nonzero value lasts for
' one opening only.
Imports System.ComponentModel
Imports System.IO
Public Class Form134
    Public openmenu = 0
    Private Sub Form134_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Focus()

        Dim Theme() As String = File.ReadAllLines(théme)
        ' Value 2 selects fixed dark grey, 3 the custom colors stored on Form1, and any other
        ' value keeps the designer colors.
        If Theme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White

        ElseIf Theme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)


        End If


        Me.Text = "Nouveautés de " + lecteurnom


        If openmenu = 0 Then
            Form1.Enabled = False
        Else

        End If
    End Sub

    Private Sub Form134_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If openmenu = 0 Then
            Form1.Enabled = True
        Else

        End If
        openmenu = 0
    End Sub
End Class
