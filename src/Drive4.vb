Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Envoi dans le dossier ouvert du drive du fichier de Drive.OpenFileDialog1 (choisi dans la boîte
''' de dialogue ou glissé sur la liste), puis actualisation du drive.
''' </summary>
Public Class Drive4
    Dim envoi As Integer = 0
    Private WithEvents envoyerfr As WebClient

    Private Sub Drive4_Load(sender As Object, e As EventArgs) Handles Me.Load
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
        envoyer()
    End Sub

    Sub envoyer()
        Try
            envoyerfr = New WebClient
            envoyerfr.UploadFileTaskAsync(ipserver & "Utilisateur/" & Drive.tcon & "/Dirve" & Drive.TextBox1.Text & "/" & Path.GetFileName(Drive.OpenFileDialog1.FileName), Drive.OpenFileDialog1.FileName)
            envoi = 1
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        envoyer()
    End Sub

    Private Sub envoyerfr_UploadProgressChanged(sender As Object, e As UploadProgressChangedEventArgs) Handles envoyerfr.UploadProgressChanged
        Dim DLSize As String = func_RoundTaille(e.BytesSent)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToSend)

        Label9.Text = DLSize & " / " & FileSize

        Dim Pourcentage As Double = CDbl(e.BytesSent) / CDbl(e.TotalBytesToSend) * 100
        ProgressBar1.Value = CInt(Pourcentage)

        Text = "Envoi: " & Path.GetFileName(Drive.OpenFileDialog1.FileName) & " " & DLSize & " / " & FileSize
        Label1.Text = ProgressBar1.Value & "%"
    End Sub

    Private Sub envoyerfr_UploadFileCompleted(sender As Object, e As UploadFileCompletedEventArgs) Handles envoyerfr.UploadFileCompleted
        envoi = 0
        If e.Error Is Nothing Then
            ProgressBar1.Value = 100
            Label1.Text = "100%"
            MsgBox("Le fichier: " & Path.GetFileName(Drive.OpenFileDialog1.FileName) & " a bien été envoyer sur votre drive", vbInformation)
        Else
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End If
        Drive.ListBox1.Items.Clear()
        Drive.ftp()
        Me.Close()
    End Sub

    Private Sub Drive4_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If envoi = 1 Then
            MsgBox("L'envoi du fichier: " & Path.GetFileName(Drive.OpenFileDialog1.FileName) & " est en cours merci de patienter", MsgBoxStyle.Exclamation)
            e.Cancel = True
        Else

        End If
    End Sub
End Class
