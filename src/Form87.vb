Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Information sur une radio personnalisée jouée par le mini lecteur (Form8), ouverte par Form68 quand
''' Form8.TextBox1 vaut "radio": le jumeau de Form86, qui fait de même pour Form1.
''' </summary>
Public Class Form87
    Private Sub Form87_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim object2() As String = File.ReadAllLines(variable.théme)
        If object2(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf object2(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        Else

        End If
        Me.Text = Form8.ComboBox1.SelectedItem
        Label2.Text = Me.Text
        Dim url As String = variable.radio
        Dim radio As Object = Form8.ComboBox1.SelectedItem

        If IO.File.Exists(url & radio & "/photo.png") = True Then
            PictureBox1.Image = Image.FromFile(url & radio & "/photo.png")
        Else
        End If


    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        MsgBox(Text)
    End Sub

    Private Sub Form87_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Sans photo.png la PictureBox reste vide (pas d'image dans le concepteur). L'image libérée
        ' est retirée, sinon la prochaine ouverture de la fenêtre la dessinerait encore.
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
    End Sub
End Class
