Imports System.IO

''' <summary>
''' Présentation de l'interface, montrée avec Form1 au démarrage tant que la ligne 1 de interface1 vaut 0
''' (Form11.passe). OK écrit 1 dans interface1: elle ne revient plus.
''' </summary>
Public Class Form136
    Private Sub Form136_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim a As String() = IO.File.ReadAllLines(théme)
        If a(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf a(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
        ' The welcome text is rebuilt on each load from lecteurnom and vr2, so it always shows the
        ' running name and version.
        Label1.Text = "Bienvenue dans " & lecteurnom & " version " & vr2 & vbNewLine & vbNewLine &
            "Les menus en haut de la fenêtre ouvrent vos médias, les films et séries en streaming, la musique, les options et l'aide."
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sw As New StreamWriter(interface1)
        sw.WriteLine(1)
        sw.Close()
        Me.Close()
    End Sub
End Class
