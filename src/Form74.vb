Imports System.ComponentModel

''' <summary>
''' L'action de fin de téléchargement (ligne 1 de Form1.settingseries: 2 verrouiller la session, 3 fermer
''' la session, 4 mettre en veille prolongée, 5 arrêter l'ordinateur), lancée après un compte à rebours
''' que Button1 annule. Form190 l'ouvre avec startserie = 1.
''' </summary>
Public Class Form74
    Public startserie As Integer = 0
    Dim action As String = ""
    Dim temps As Integer = 30

    Private Sub Form74_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        action = ""
        temps = 30
        If startserie = 1 Then
            Dim settingsfin As String() = IO.File.ReadAllLines(Form1.settingseries)
            If settingsfin(0) = 2 Then
                action = "verrouiller"
                Label1.Text = "Téléchargement terminer, la session va être verrouillée dans :"
            ElseIf settingsfin(0) = 3 Then
                action = "fermer-session"
                Label1.Text = "Téléchargement terminer, la session va être fermée dans :"
            ElseIf settingsfin(0) = 4 Then
                action = "veille-prolongee"
                Label1.Text = "Téléchargement terminer, l'ordinateur va être mis en veille prolongée dans :"
            ElseIf settingsfin(0) = 5 Then
                action = "arreter"
                Label1.Text = "Téléchargement terminer, l'ordinateur va s'arrêter dans :"
            End If
        End If
        Label2.Text = temps & " secondes"
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        temps -= 1
        Label2.Text = temps & " secondes"
        If temps = 0 Then
            Timer1.Stop()
            If action <> "" Then
                actionsysteme.lancer(action)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form74_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Timer1.Stop()
        startserie = 0
    End Sub
End Class
