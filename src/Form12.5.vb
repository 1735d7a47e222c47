Imports System.IO
Partial Public Class Form12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ajoute la musique en cours (son chemin est dans TextBox2) a une playlist choisie dans
    ''' ajoutermusique. Les playlists sont comptées comme pour ouvrir, modifier ou supprimer.
    ''' </summary>
    Private Sub AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.Click
        If TextBox2.Text = "" Then
            MsgBox("Aucune musique en cours de lecture", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ListBox2.Items.Clear()
        Dim directories() As String = Directory.GetDirectories(dosplaylist)
        Dim dossier As String
        For Each dossier In directories
            Dim di As New DirectoryInfo(dossier)
            ListBox2.Items.Add(di.Name)
        Next
        If ListBox2.Items.Count = 0 Then
            ListBox2.Items.Clear()
            MsgBox("Aucune playlist trouvez", MsgBoxStyle.Critical)
        Else
            ListBox2.Items.Clear()
            ajoutermusique.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Fin de l'importation lancée par ImporterUnePlaylist: la fenêtre revient à son état normal.
    ''' Une erreur pendant l'extraction (archive corrompue) arrive ici dans e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar1.Hide()
        Me.Text = "Playlist"
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            MsgBox("L’Importation de la playlist: " & nom & " est corrompus", MsgBoxStyle.Critical)
        Else
            MsgBox("La playlist: " & nom & " a bien été importer", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Musique précédente: avant la première on revient a la dernière, comme langfr2 revient a la
    ''' première après la dernière.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        If index = 0 Then
            index = ListBox1.Items.Count - 1
        Else
            index -= 1
        End If
        AxWindowsMediaPlayer1.URL = mp3s(index)
        TextBox2.Text = mp3s(index)
        Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
        ListBox1.SetSelected(index, True)
    End Sub

    ''' <summary>
    ''' Musique suivante, comme langfr2 à la fin d'une musique.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        If ListBox1.Items.Count - 1 = index Then
            index = 0
        Else
            index += 1
        End If
        AxWindowsMediaPlayer1.URL = mp3s(index)
        TextBox2.Text = mp3s(index)
        Me.Text = "Playlist: " & AxWindowsMediaPlayer1.currentMedia.name
        ListBox1.SetSelected(index, True)
    End Sub

    ''' <summary>
    ''' Le store a besoin du serveur: on vérifie d'abord la connexion et l'état du serveur
    ''' (server temps.txt: 1 = indisponible).
    ''' </summary>
    Private Sub PlaylistStoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlaylistStoreToolStripMenuItem.Click
        Try
            If My.Computer.Network.Ping("www.google.com") Then
                Dim web As New System.Net.WebClient
                Dim siteCode As String = web.DownloadString(ipsite & "app/server%20temps.txt")
                If siteCode = 1 Then
                    MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
                Else
                    playliststore.ShowDialog()
                End If
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub

End Class
