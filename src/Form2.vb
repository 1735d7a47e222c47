' Displays the contents of a text file chosen through Form71's selected list item and lets the
' user either apply or discard it. On load, the form colours itself from the first line of the
' théme file, then shows the first line of the chosen file in Label2. Button1 moves Form1's media
' player to the position stored on the file's second line, deletes the file and closes both this
' form and Form71. Button2 only deletes the file and closes this form. Both buttons rebuild the
' path from Form71.ListBox1, so the same item must still be selected.
Imports System.IO

Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim la_ As String() = System.IO.File.ReadAllLines(théme)
        ' Theme code 2 sets a fixed dark gray scheme, and 3 copies the custom ARGB components held
        ' on Form1. Any other value keeps the designer colours.
        If la_(0) = 2 Then
            BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Button1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Button2.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
        ElseIf la_(0) = 3 Then
            BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else
        End If
        Dim valueum As Object = Form71.ListBox1.SelectedItem
        ' The path is the marqueur prefix, then the selected item's text, then ".txt".
        Dim marks As Object = marqueur & valueum & ".txt"
        Dim valu As String() = System.IO.File.ReadAllLines(marks)
        Label2.Text = valu(0)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim marks As Object = marqueur & Form71.ListBox1.SelectedItem & ".txt"
        Dim valu As String() = System.IO.File.ReadAllLines(marks)

        Form71.langfr()
        ' The second line is converted to the player position in seconds. The file is read before
        ' it is deleted below.
        Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = valu(1)
        ' The trackbar maximum is reset to one more than the current media's duration.
        Form1.GunaMetroTrackBar1.Maximum = Form1.AxWindowsMediaPlayer1.currentMedia.duration + 1
        File.Delete(marks)
        Form71.Close()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim marks As Object = marqueur & Form71.ListBox1.SelectedItem & ".txt"
        Dim valu As String() = System.IO.File.ReadAllLines(marks)
        ' Unlike Button1, this discards the file without seeking and leaves Form71 open.
        File.Delete(marks)
        Form71.langfr()
        Me.Close()
    End Sub
End Class
