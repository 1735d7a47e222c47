Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Le store des dictées. Sur le serveur (ipserver en FTP, ipsite en HTTP pour le même arbre),
''' le dossier dictée/ tient les dictées, un fichier mp3 par dictée. La dictée choisie est
''' téléchargée dans dictéenligne puis ajoutée à discté, comme "Ajouter une dictée" de Form21.
''' </summary>
Public Class Form150

    ' La dictée en cours de téléchargement
    Dim nomtélécharger As String

    Private Sub Form150_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        actualiser()
    End Sub

    ''' <summary>
    ''' Liste dictée/ du serveur; le label "Aucune dictée trouvez" s'affiche quand la liste reste
    ''' vide (dossier vide, absent ou serveur injoignable).
    ''' </summary>
    Sub actualiser()
        ListBox1.Items.Clear()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "dictée/")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim reader As New StreamReader(request.GetResponse().GetResponseStream())
            Dim ligne As String = reader.ReadLine()
            While ligne IsNot Nothing
                ListBox1.Items.Add(ligne)
                ligne = reader.ReadLine()
            End While
            reader.Close()
        Catch ex As Exception
            ' aucune dictée
        End Try
        If ListBox1.Items.Count = 0 Then
            Label1.Show()
        Else
            Label1.Hide()
        End If
    End Sub

    Private Sub ActualiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem.Click
        actualiser()
    End Sub

    Private Sub TéléchargerLaDictéeSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TéléchargerLaDictéeSelectionnezToolStripMenuItem.Click
        If ListBox1.Text <> "" Then
            If File.Exists(discté & ListBox1.Text) Then
                MsgBox("La dictée: " & ListBox1.Text & " a été déjà ajoutée", MsgBoxStyle.Exclamation)
            Else
                nomtélécharger = ListBox1.Text
                ProgressBar1.Style = ProgressBarStyle.Marquee
                ProgressBar1.Show()
                Me.Text = "Téléchargement de la dictée: " & nomtélécharger
                Me.Enabled = False
                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If File.Exists(dictéenligne & nomtélécharger) Then
            File.Delete(dictéenligne & nomtélécharger)
        End If
        My.Computer.Network.DownloadFile(ipsite & "dictée/" & nomtélécharger, dictéenligne & nomtélécharger)
        FileSystem.FileCopy(dictéenligne & nomtélécharger, discté & nomtélécharger)
    End Sub

    ''' <summary>
    ''' La liste de Form21 est refaite depuis discté, comme après "Ajouter une dictée".
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar1.Hide()
        Me.Text = "Dictée store"
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            MsgBox("Le téléchargement de la dictée: " & nomtélécharger & " a échoué", MsgBoxStyle.Critical)
        Else
            For Each file As String In Directory.GetFiles(discté)
                Dim finfo As New FileInfo(file)
                Form21.ComboBox1.Items.Remove(finfo.Name)
            Next
            For Each file As String In Directory.GetFiles(discté)
                Dim finfo As New FileInfo(file)
                Form21.ComboBox1.Items.Add(finfo.Name)
            Next
            MsgBox("La dictée: " & nomtélécharger & " a été ajoutée", MsgBoxStyle.Information)
        End If
    End Sub
End Class
