Imports System.IO

''' <summary>
''' Le jumeau de Form2 pour le lecteur principal: la vidéo que Form1 va ouvrir (son nom vient du
''' prévisualisateur AxWindowsMediaPlayer2) a un marqueur. Oui reprend la lecture au marqueur, Non
''' repart du début; dans les deux cas le marqueur est supprimé.
''' </summary>
Public Class Form94
    ''' <summary>
    ''' This uses the same theme rule as Form93: a first line of 2 or 3 restyles both labels and
    ''' both buttons, and any other value leaves the designer colours.
    ''' </summary>
    Private Sub Form94_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim la_ As String() = System.IO.File.ReadAllLines(théme)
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
        ' ligne 1 du marqueur: le temps affiché, ligne 2: la position en secondes
        Dim marks As String = marqueur & Form1.AxWindowsMediaPlayer2.currentMedia.name & ".txt"
        ' The marker is looked up by the preview player's media name, which must match the name
        ' Form93 took from AxWindowsMediaPlayer1. The file must exist and hold at least one line.
        Dim valu As String() = System.IO.File.ReadAllLines(marks)
        Label2.Text = valu(0)
    End Sub

    ''' <summary>
    ''' The marker is read again here rather than reusing Load's copy, and this time its second line
    ''' is needed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim marks As String = marqueur & Form1.AxWindowsMediaPlayer2.currentMedia.name & ".txt"
        Dim valu As String() = System.IO.File.ReadAllLines(marks)

        ' ouvrir runs first so the seek below lands on the newly opened media, not on whatever was
        ' playing before.
        Form1.ouvrir()
        Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = valu(1)
        ' The duration plus one is rounded to an Integer for the trackbar. For example, 125.6 s
        ' gives 126.6, which is stored as 127.
        Form1.GunaMetroTrackBar1.Maximum = Form1.AxWindowsMediaPlayer1.currentMedia.duration + 1
        ' The file is deleted only after the seek has used its value, so each marker is used once.
        File.Delete(marks)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim marks As String = marqueur & Form1.AxWindowsMediaPlayer2.currentMedia.name & ".txt"
        ' File.Delete does not throw when the file is already gone, so removing the marker before
        ' ouvrir cannot fail on that account.
        File.Delete(marks)
        Form1.ouvrir()
        Me.Close()
    End Sub
End Class
