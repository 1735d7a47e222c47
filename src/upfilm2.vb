Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Mise en ligne d'un film (.m4v) dans la page choisie dans upfilm (film/pages/pageN/ du serveur), puis
''' film.txt de la page reçoit le nouveau nombre de films. Quand crearpages vaut 1 (la page tient déjà 8
''' films), le film va dans une nouvelle page. upfilm3 reste ouverte pendant la mise en ligne.
''' </summary>
Public Class upfilm2
    Public crearpages As Integer = 0
    Dim page As String = ""
    Dim nomfilm As String = ""
    Private WithEvents envoi As WebClient

    Private Sub upfilm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        TextBox1.BackColor = Me.BackColor
        TextBox1.ForeColor = Me.ForeColor
        Button1.BackColor = Me.BackColor
        Button1.ForeColor = Me.ForeColor
        Button2.BackColor = Me.BackColor
        Button2.ForeColor = Me.ForeColor

        OpenFileDialog1.FileName = ""
        TextBox1.Clear()
        Label1.Text = "Aucun film sélectionner"
        If crearpages = 1 Then
            Me.Text = "Ajouter un film: nouvelle page"
        Else
            Me.Text = "Ajouter un film: " & upfilm.ListBox1.SelectedItem
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Label1.Text = OpenFileDialog1.FileName
            TextBox1.Text = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If OpenFileDialog1.FileName = "" Or TextBox1.Text = "" Then
            MsgBox("Merci de choisir un film et son nom", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        nomfilm = TextBox1.Text
        Try
            If crearpages = 1 Then
                'la nouvelle page suit la dernière page du serveur
                page = "page" & (upfilm.ListBox1.Items.Count + 1)
                Dim request As FtpWebRequest = WebRequest.Create(ipserver & "film/pages/" & page & "/")
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.MakeDirectory
                request.GetResponse().Close()
            Else
                page = upfilm.ListBox1.SelectedItem
            End If

            Me.Enabled = False
            upfilm3.dl = 1
            upfilm3.Show()
            envoi = New WebClient
            envoi.Credentials = New NetworkCredential("ftpuser", passftp)
            envoi.UploadFileTaskAsync(ipserver & "film/pages/" & page & "/" & nomfilm & ".m4v", OpenFileDialog1.FileName)
        Catch ex As Exception
            fin()
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub envoi_UploadFileCompleted(sender As Object, e As UploadFileCompletedEventArgs) Handles envoi.UploadFileCompleted
        If e.Error IsNot Nothing Then
            fin()
            MsgBox("La mise en ligne du film: " & nomfilm & " a échoué", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Try
            'film.txt: le nombre de films de la page
            Dim nombre As Integer = 1
            If crearpages = 0 Then
                Dim client As New WebClient
                nombre = client.DownloadString(ipsite & "film/pages/" & page & "/film.txt") + 1
            End If
            Dim sw As New StreamWriter(cozip & "film.txt")
            sw.Write(nombre)
            sw.Close()
            My.Computer.Network.UploadFile(cozip & "film.txt", ipserver & "film/pages/" & page & "/film.txt", "ftpuser", passftp)
            File.Delete(cozip & "film.txt")
        Catch ex As Exception
            fin()
            MsgBox("Le nombre de films de la " & page & " n'a pas pu être mis à jour", MsgBoxStyle.Critical)
            Exit Sub
        End Try
        fin()
        MsgBox("Le film: " & nomfilm & " a bien été mis en ligne dans la " & page, MsgBoxStyle.Information)
        Me.Close()
        upfilm.Close()
    End Sub

    ''' <summary>
    ''' Fin de la mise en ligne: upfilm3 peut se fermer et cette fenêtre revient.
    ''' </summary>
    Sub fin()
        crearpages = 0
        upfilm3.dl = 0
        upfilm3.Close()
        Me.Enabled = True
    End Sub
End Class
