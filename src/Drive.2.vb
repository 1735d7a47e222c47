Imports System.ComponentModel
Imports System.IO
Imports System.Net

Partial Public Class Drive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emptying TextBox1 here means the next ftp() call starts again at the drive root rather than
    ''' in the last subfolder visited.
    ''' </summary>
    Private Sub Drive_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ListBox1.Items.Clear()
        TextBox1.Clear()
        ListBox2.Items.Clear()
    End Sub

    ''' <summary>
    ''' TextBox1 holds the current subfolder path under the user's drive. The folder is listed into
    ''' ListBox1, and the first entry is selected. The pending-files folder is then listed into
    ''' ListBox4, and its count is shown on TabPage3. If the main listing fails, ListBox1 is left
    ''' empty and Timer2 is started. The method returns early in that case, so ListBox4 and the tab
    ''' title stay as they were.
    ''' </summary>
    Public Sub ftp()
        Me.Text = "Drive: " & tcon

        ListBox1.Items.Clear()
        ListBox4.Items.Clear()

        ' An empty TextBox1 means the root. For example, it yields
        ' ipserver/Utilisateur/<tcon>/Dirve/, and PictureBox1 is hidden there.
        If TextBox1.Text = "" Then

            Try
                PictureBox1.Hide()
                Me.Text = "Drive: " & tcon

                Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & "/")
                request.Credentials = New NetworkCredential("compteftp", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory
                Dim response As FtpWebResponse = request.GetResponse

                Dim reader = New StreamReader(response.GetResponseStream)
                Dim fileName = reader.ReadLine


                While Not fileName Is Nothing

                    ' Replace affects every ".txt" in the name, so "notes.txt" is shown as
                    ' "notes.plm". Later calls such as lire() build their paths from this
                    ' displayed name.
                    ListBox1.Items.Add(fileName.Replace(".txt", ".plm"))
                    fileName = reader.ReadLine()
                End While

                reader.Close()
                ' "index.php" is dropped from the visible list. Remove does nothing if no entry
                ' with that name exists.
                ListBox1.Items.Remove("index.php")

            Catch ex As Exception
                ListBox1.Items.Clear()
                Timer2.Start()
                Exit Sub
            End Try


        Else

            Try
                PictureBox1.Show()
                Me.Text = "Drive: " & tcon & " " & TextBox1.Text

                ' The subfolder path is appended directly after "Dirve". With TextBox1 =
                ' "/Photos", the URL ends in Dirve/Photos/.
                Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & TextBox1.Text & "/")
                request.Credentials = New NetworkCredential("compteftp", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory
                Dim response As FtpWebResponse = request.GetResponse

                Dim reader = New StreamReader(response.GetResponseStream)
                Dim fileName = reader.ReadLine


                While Not fileName Is Nothing
                    ListBox1.Items.Add(fileName.Replace(".txt", ".plm"))
                    fileName = reader.ReadLine()
                End While

                reader.Close()
                ListBox1.Items.Remove("index.php")

            Catch ex As Exception
                ListBox1.Items.Clear()
                Timer2.Start()
                Exit Sub
            End Try

        End If

        ' Preselecting the first entry lets Enter or the menu actions work right away. With an
        ' empty list, SelectedIndex is left unset.
        If ListBox1.Items.Count = 0 Then
        Else
            ListBox1.SelectedIndex = 0
        End If

        Try
            ' Pending files sit in a separate "driveattfile" folder under the same user. That
            ' folder is listed whether the drive listing was at the root or in a subfolder.
            Dim request1 As FtpWebRequest = WebRequest.Create(ipserver & "/Utilisateur/" & tcon & "/driveattfile/")
            request1.Credentials = New NetworkCredential("compteftp", passftp)
            request1.Method = WebRequestMethods.Ftp.ListDirectory
            Dim response1 As FtpWebResponse = request1.GetResponse

            Using reader1 = New StreamReader(response1.GetResponseStream)
                Dim fileName1 = reader1.ReadLine

                Do While fileName1 IsNot Nothing
                    ListBox4.Items.Add(fileName1.Replace(".txt", ".plm"))
                    fileName1 = reader1.ReadLine()
                Loop
            End Using
        Catch ex As Exception
            'sans dossier des fichiers en attente sur le serveur, leur liste reste vide
        End Try

        ' The title shows the pending count. With three entries it reads "Fichier en attente (3)".
        TabPage3.Text = "Fichier en attente (" & ListBox4.Items.Count & ")"
    End Sub
    Private Sub EnvoyerUnFichierToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Drive4.ShowDialog()
        End If
    End Sub

    Private Sub TéléchargerLeFichierSelectionnerToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            Drive3.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Plays the selected entry in Form1's media player, then closes this form. The URL uses ipsite
    ''' instead of the FTP server address, but keeps the same
    ''' Utilisateur/&lt;tcon&gt;/Dirve&lt;subfolder&gt;/&lt;name&gt; layout. For example, in
    ''' "/Photos" with "clip.mp4" selected, it ends in Dirve/Photos/clip.mp4.
    ''' </summary>
    Sub lire()
        Form1.AxWindowsMediaPlayer1.URL = ipsite & "Utilisateur/" & tcon & "/" & "Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem
        Form1.PictureBox1.Hide()
        Me.Close()
    End Sub

    Private Sub PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Drive2.ShowDialog()
    End Sub

    Private Sub ActualiserLesFichierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualiserLesFichierToolStripMenuItem.Click
        ListBox1.Items.Clear()
        ftp()
    End Sub

    ''' <summary>
    ''' KeyData includes modifier keys, so only a bare F5, Delete or Enter matches. Enter plays a
    ''' media file or opens the selected entry as a subfolder.
    ''' </summary>
    Private Sub Drive_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F5 Then
            ListBox1.Items.Clear()
            ftp()
        ElseIf e.KeyData = Keys.Delete Then
            supprimer()

        ElseIf e.KeyData = Keys.Return Then
            Try
                ' SelectedItem is an Object. With nothing selected it is Nothing, and VB's
                ' comparison treats Nothing as equal to "", so the handler returns.
                If ListBox1.SelectedItem = "" Then
                    Exit Sub
                End If

                ' EndsWith here is case-sensitive, so a name like "CLIP.MP4" does not match. It
                ' falls through to the folder branch instead.
                If ListBox1.SelectedItem.ToString.EndsWith(".mp4") Or ListBox1.SelectedItem.ToString.EndsWith(".mkv") Or ListBox1.SelectedItem.ToString.EndsWith(".ts") Or ListBox1.SelectedItem.ToString.EndsWith(".avi") Or ListBox1.SelectedItem.ToString.EndsWith(".mov") Or ListBox1.SelectedItem.ToString.EndsWith(".wmv") Or ListBox1.SelectedItem.ToString.EndsWith(".mp3") Or ListBox1.SelectedItem.ToString.EndsWith(".plm") Then
                    lire()
                    Exit Sub

                ElseIf ListBox1.SelectedItem.ToString.EndsWith(".zip") Then

                Else

                    Try

                        ' The request is built from the old path. Me.Text and TextBox1 are then
                        ' extended with the selected name. For example, an empty TextBox1 with
                        ' "Photos" selected becomes "/Photos".
                        Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem)
                        Me.Text = Me.Text & "/" & ListBox1.SelectedItem
                        TextBox1.Text = TextBox1.Text & "/" & ListBox1.SelectedItem
                        request.Credentials = New NetworkCredential("compteftp", passftp)
                        request.Method = WebRequestMethods.Ftp.ListDirectory
                        Dim response As FtpWebResponse = request.GetResponse

                        Dim reader = New StreamReader(response.GetResponseStream)
                        Dim fileName = reader.ReadLine

                        ' These names are added without the .txt to .plm change. The ftp() call
                        ' below clears and relists ListBox1 from the new TextBox1 path, so that
                        ' call decides what stays on screen.
                        ListBox1.Items.Clear()
                        While Not fileName Is Nothing
                            ListBox1.Items.Add(fileName)
                            fileName = reader.ReadLine()
                        End While

                        reader.Close()
                        ListBox1.Items.Remove("index.php")
                        ' The folder creation and deletion menu items are hidden once the user has
                        ' entered a subfolder. Nothing in this file shows them again.
                        CréerUnDosierToolStripMenuItem.Visible = False
                        CréerUnDossierToolStripMenuItem.Visible = False
                        SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Visible = False
                        SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Visible = False
                        ftp()
                    Catch ex As Exception
                        ListBox1.Items.Clear()
                        ' TextBox1 has already been extended when the request fails, so this
                        ' relisting uses the new path as well.
                        ftp()
                    End Try

                End If

            Catch ex As Exception

            End Try


        End If
    End Sub

    Private Sub EnvoyerUnFichierToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvoyerUnFichierToolStripMenuItem1.Click
        upload()
    End Sub

    Private Sub TéléchargerLeFichierSelectionnerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TéléchargerLeFichierSelectionnerToolStripMenuItem1.Click
        download()
    End Sub

    Private Sub LireLeFichierSelectionnerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LireLeFichierSelectionnerToolStripMenuItem1.Click
        lire()
    End Sub

    Private Sub SupprimerLeFichierSelectionnerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerLeFichierSelectionnerToolStripMenuItem1.Click
        supprimer()
    End Sub

    Private Sub CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.Click
        QR()
    End Sub

    Private Sub PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Click
        partage()
    End Sub

    Private Sub ActualiserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualiserToolStripMenuItem.Click
        ListBox1.Items.Clear()
        ListBox4.Items.Clear()
        ftp()
    End Sub

    ''' <summary>
    ''' FileName is the full local path, so a "#" in any folder name also blocks the upload, not
    ''' only one in the file name. Drive4 opens modally only after a file is chosen and passes this
    ''' check.
    ''' </summary>
    Public Sub upload()
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            If OpenFileDialog1.FileName.Contains("#") Then
                MsgBox("Le caractère: # est interdit", MsgBoxStyle.Critical)
            Else
                Drive4.ShowDialog()
            End If
        End If
    End Sub

    Private Sub EnvoyerUnFichierToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvoyerUnFichierToolStripMenuItem2.Click
        upload()
    End Sub

    Public Sub download()
        ' This catches both no selection, where Nothing counts as "", and an empty entry. The
        ' folder dialog is not opened in either case.
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Drive3 opens modally only once a destination folder has been confirmed. Cancelling the
        ' folder browser does nothing.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            Drive3.ShowDialog()
        End If
    End Sub

    Private Sub TéléchargerLeFichierSelectionnerToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TéléchargerLeFichierSelectionnerToolStripMenuItem2.Click
        download()
    End Sub
End Class
