Imports System.ComponentModel
Imports System.Net

''' <summary>
''' Le film sélectionné dans Form16: le regarder en streaming ou le télécharger dans film (Form71 liste
''' les films téléchargés).
''' </summary>
Public Class Form17
    Dim téléchargement As Integer = 0
    Dim nomfilm As String = ""
    'adresse du film sur le serveur: film/pages/pageN/nom.m4v
    Dim adresse As String = ""
    Private WithEvents téléchargerfr As WebClient

    Private Sub Form17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first line of the theme file picks the colours: 2 gives the dark grey theme, 3 gives
        ' the colours stored in Form1, and any other value keeps the colours set in the designer.
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label9.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ProgressBar1.Value = 0
        ProgressBar1.Hide()
        Label9.Hide()
        ' With nothing selected in Form16, both buttons are disabled. That keeps adresse empty,
        ' and neither click handler can then try to build a Uri from it.
        If Form16.ListBox1.SelectedItem Is Nothing Then
            nomfilm = ""
            Label1.Text = "Aucun film sélectionné"
            Text = "Film"
            Button1.Enabled = False
            Button2.Enabled = False
            Exit Sub
        End If
        nomfilm = Form16.ListBox1.SelectedItem
        ' The address depends on the page Form16 is showing now, so it has to be built while that
        ' page is still the one the film was chosen from. For example, page 2 and "Film A" give
        ' ipsite & "film/pages/page2/Film A.m4v".
        adresse = ipsite & "film/pages/page" & Form16.pageencours & "/" & nomfilm & ".m4v"
        Label1.Text = nomfilm
        Text = "Film: " & nomfilm
        Button1.Enabled = True
        Button2.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'streaming: le lecteur lit directement l'adresse du serveur
        Form71.lirefilm(adresse, nomfilm)
        ' After handing the address to Form71, this form and Form16 both close so the player is
        ' left in view.
        Me.Close()
        Form16.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Both buttons are disabled here so a second click cannot start another download or a
        ' stream. The completion handler enables them again.
        Button1.Enabled = False
        Button2.Enabled = False
        ProgressBar1.Show()
        Label9.Show()
        Try
            ' Form1.Timer6 stays stopped for the whole transfer. DownloadFileCompleted starts it
            ' again.
            Form1.Timer6.Stop()
            téléchargerfr = New WebClient
            ' DownloadFileTaskAsync returns without waiting for the file, so the Catch only sees
            ' failures raised while the transfer starts. Failures during the transfer reach
            ' DownloadFileCompleted through e.Error.
            téléchargerfr.DownloadFileTaskAsync(New Uri(adresse), film & nomfilm & ".m4v")
            téléchargement = 1
        Catch ex As Exception
            ' If the start fails, Timer1 tries the same start again.
            Timer1.Start()
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer stops itself before each attempt so only one start is in progress. The Catch
        ' restarts it, so failed starts repeat until one succeeds.
        Timer1.Stop()
        Try
            Form1.Timer6.Stop()
            téléchargerfr = New WebClient
            téléchargerfr.DownloadFileTaskAsync(New Uri(adresse), film & nomfilm & ".m4v")
            téléchargement = 1
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Private Sub téléchargerfr_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged
        Dim DLSize As String = func_RoundTaille(e.BytesReceived)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToReceive)

        Label9.Text = DLSize & " / " & FileSize
        Text = "Téléchargement: " & nomfilm & " " & e.ProgressPercentage & "%"
        ' ProgressPercentage follows BytesReceived over TotalBytesToReceive. For example, 250 MB
        ' of 1000 MB shows 25 on the bar and "25%" in the title.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub téléchargerfr_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted
        ' Resetting the flag lets the Closing handler allow the form to close again.
        téléchargement = 0
        Form1.Timer6.Start()
        ProgressBar1.Value = 0
        ProgressBar1.Hide()
        Label9.Hide()
        Button1.Enabled = True
        Button2.Enabled = True
        Text = "Film: " & nomfilm
        ' When the download fails, the partial file is deleted so no incomplete .m4v is left in
        ' film.
        If e.Error IsNot Nothing Then
            IO.File.Delete(film & nomfilm & ".m4v")
            MsgBox("Le téléchargement du film: " & nomfilm & " a échoué", MsgBoxStyle.Critical)
        Else
            MsgBox("Le film: " & nomfilm & " a bien été télécharger", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Form17_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' While a download is running, closing is cancelled. This keeps the WebClient handlers
        ' from updating controls of a closed form.
        If téléchargement = 1 Then
            MsgBox("Le téléchargement du film: " & nomfilm & " est en cours merci de patienter", MsgBoxStyle.Exclamation)
            e.Cancel = True
        End If
    End Sub
End Class
