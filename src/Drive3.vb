Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Téléchargement du fichier sélectionner du drive dans le dossier choisi (Drive.FolderBrowserDialog1).
''' </summary>
Public Class Drive3
    Dim téléchargement As Integer = 0
    Private WithEvents téléchargerfr As WebClient

    Private Sub Drive3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ArrListe() As String = File.ReadAllLines(variable.théme)
        If ArrListe(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label9.ForeColor = Color.White
        ElseIf ArrListe(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If

        ProgressBar1.Value = 0
        Label1.Text = "0%"
        Label9.Text = ""
        télécharger()
    End Sub

    Sub télécharger()
        Try
            téléchargerfr = New WebClient
            téléchargerfr.DownloadFileTaskAsync(New Uri(ipsite & "Utilisateur/" & Drive.tcon & "/Dirve" & Drive.TextBox1.Text & "/" & Drive.ListBox1.SelectedItem.ToString.Replace(".plm", ".txt")), Drive.FolderBrowserDialog1.SelectedPath & "\" & Drive.ListBox1.SelectedItem.ToString.Replace(".plm", ".txt"))
            téléchargement = 1
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        télécharger()
    End Sub

    Private Sub téléchargerfr_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged
        Dim DLSize As String = func_RoundTaille(e.BytesReceived)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToReceive)

        Label9.Text = DLSize & " / " & FileSize

        Text = "Téléchargement: " & Drive.ListBox1.SelectedItem & " " & DLSize & " / " & FileSize
        ProgressBar1.Value = e.ProgressPercentage
        Label1.Text = e.ProgressPercentage & "%"
    End Sub

    Private Sub téléchargerfr_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted
        téléchargement = 0
        If e.Error Is Nothing Then
            ProgressBar1.Value = 100
            Label1.Text = "100%"
            MsgBox("Le fichier: " & Drive.ListBox1.SelectedItem & " a bien été télécharger dans: " & Drive.FolderBrowserDialog1.SelectedPath, vbInformation)
        Else
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End If
        Me.Close()
    End Sub

    Private Sub Drive3_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If téléchargement = 1 Then
            MsgBox("Le téléchargement du fichier: " & Drive.ListBox1.SelectedItem & " est en cours merci de patienter", MsgBoxStyle.Exclamation)
            e.Cancel = True
        Else

        End If
    End Sub
End Class
