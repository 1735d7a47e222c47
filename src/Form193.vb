Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Dernière étape de la mise en ligne (Form192 puis Form191): Form191 a écrit dans dosplaylist
''' info.txt (le propriétaire), info2.txt, musique.txt et les adresses du serveur:
''' cheminplaylist.txt (le dossier de la playlist), info3.txt (le zip), info4.txt (info.txt) et
''' info5.txt (musique.txt), puis créé les dossiers sur le serveur. Cette fenêtre envoie le zip de
''' la playlist variable.playlistnom et ces fichiers.
''' </summary>
Public Class Form193
    Private Sub Form193_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim t() As String = File.ReadAllLines(théme)
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        If t(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
        ElseIf t(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        Label1.Text = "Mise en ligne de la playlist: " & playlistnom
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Le zip a le format de l'exportation (nom.txt et les musiques), celui que le store
        ' télécharge et extrait comme l'importation de Form12.
        exportplaylist.creerzip(playlistnom, cozip & playlistnom & ".zip")
        Dim chemin() As String = File.ReadAllLines(dosplaylist & "cheminplaylist.txt")
        Dim adressezip() As String = File.ReadAllLines(dosplaylist & "info3.txt")
        Dim adresseinfo() As String = File.ReadAllLines(dosplaylist & "info4.txt")
        Dim adressemusique() As String = File.ReadAllLines(dosplaylist & "info5.txt")
        My.Computer.Network.UploadFile(cozip & playlistnom & ".zip", adressezip(0))
        My.Computer.Network.UploadFile(dosplaylist & "info.txt", adresseinfo(0))
        My.Computer.Network.UploadFile(dosplaylist & "musique.txt", adressemusique(0))
        My.Computer.Network.UploadFile(dosplaylist & "info2.txt", chemin(0) & "info2.txt")
        File.Delete(cozip & playlistnom & ".zip")
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            ' erreur si serveur pas allumer: on recommence
            Timer1.Start()
        Else
            MsgBox("La playlist: " & playlistnom & " a bien été mis en ligne", MsgBoxStyle.Information)
            Me.Close()
            Form191.Close()
            Form192.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        BackgroundWorker1.RunWorkerAsync()
    End Sub
End Class
