' Tells the user that the automatic stop has paused playback, then either plays a sound or counts
' down before a system action. Load reads settings5 into action and the label text. Timer1 ticks
' temps down and hands action to actionsysteme.lancer at zero. Closing the form by any route,
' Button1 included, stops Timer1, so the action is cancelled.
Imports System.ComponentModel
Imports System.Media

''' <summary>
''' Affichée quand l'arrêt automatique (Timer6 de Form1) a mis la lecture en pause. Elle fait
''' ensuite ce que les options donnent pour la fin (settings4: 1 effet sonore; settings5, qui
''' l'emporte: 1 fermer la session, 2 verrouiller la session, 3 arrêter l'ordinateur, 4 mettre en
''' veille prolongée), après un compte à rebours que Button1 annule.
''' </summary>
Public Class Form78
    ''' <summary>
    ''' An empty action means nothing runs after the pause; otherwise it holds the argument given to
    ''' actionsysteme.lancer.
    ''' </summary>
    Dim action As String = ""
    Dim temps As Integer = 30

    Private Sub Form78_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        ' Both fields are reset here so every load starts with no action and a full 30-second
        ' count.
        action = ""
        temps = 30
        Label1.Text = "La lecture a été mise en pause par l'arrêt automatique"
        Dim finppc As String() = IO.File.ReadAllLines(settings4)
        Dim finppcs As String() = IO.File.ReadAllLines(settings5)
        ' settings5 is tested first. Only when it is none of 1 to 4 does settings4 = 1 play the
        ' sound, so a chosen system action silences it.
        If finppcs(0) = 1 Then
            action = "fermer-session"
            Label1.Text = "Arrêt automatique, la session va être fermée dans :"
        ElseIf finppcs(0) = 2 Then
            action = "verrouiller"
            Label1.Text = "Arrêt automatique, la session va être verrouillée dans :"
        ElseIf finppcs(0) = 3 Then
            action = "arreter"
            Label1.Text = "Arrêt automatique, l'ordinateur va s'arrêter dans :"
        ElseIf finppcs(0) = 4 Then
            action = "veille-prolongee"
            Label1.Text = "Arrêt automatique, l'ordinateur va être mis en veille prolongée dans :"
        ElseIf finppc(0) = 1 Then
            Dim player As SoundPlayer = New SoundPlayer(My.Resources.fin_de_téléchargement)
            player.Play()
        End If
        ' With no action the button only dismisses the form; with one, it becomes the cancel
        ' button and the countdown starts.
        If action = "" Then
            Label2.Hide()
            Button1.Text = "OK"
        Else
            Label2.Show()
            Button1.Text = "Annuler"
            Label2.Text = temps & " secondes"
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        temps -= 1
        Label2.Text = temps & " secondes"
        ' temps starts at 30 and loses one per tick, so the action runs on the thirtieth tick.
        ' Stopping the timer first keeps it from running twice.
        If temps = 0 Then
            Timer1.Stop()
            actionsysteme.lancer(action)
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form78_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Timer1.Stop()
    End Sub
End Class
