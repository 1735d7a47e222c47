Imports System.Net
Imports System.IO
Imports QRCoder


Partial Public Class Drive
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the selected entry from the current FTP folder after a Yes/No prompt. The URI is the
    ''' server base, "/Utilisateur/", tcon, "/Dirve", the subfolder path kept in TextBox1 (empty at
    ''' the root, otherwise like "/photos"), then the item name. Whatever the answer, a completed or
    ''' declined prompt ends with ListBox1 cleared and ftp() called.
    ''' </summary>
    Sub supprimer()
        Dim test5

        ' With no selection, SelectedItem is Nothing, and VB's loose equality treats Nothing as
        ' equal to "". The same test guards every handler below.
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", vbInformation)
        Else
            test5 = MsgBox("Voulez-vous vraiment supprimer le fichier: " & ListBox1.SelectedItem & " ?", vbYesNo)
            If test5 = vbYes Then
                ' Only the FTP request and the steps after it are inside the Try. If GetResponse
                ' fails, the list is not cleared and ftp() is not called.
                Try
                ' A ".plm" entry is not deleted itself. Its ".txt" counterpart in the same folder
                ' is deleted instead, so "film.plm" at the root sends DeleteFile for
                ' ".../Dirve/film.txt".
                If ListBox1.SelectedItem.ToString.EndsWith(".plm") Then
                    Dim Request As FtpWebRequest
                    Request = DirectCast(FtpWebRequest.Create(ipserver & "/Utilisateur/" & tcon & "/Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem.ToString.Replace(".plm", ".txt")), FtpWebRequest)
                    Request.Method = WebRequestMethods.Ftp.DeleteFile
                    Request.Credentials = New NetworkCredential("yoannsafe", passftp)

                    Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
                    MsgBox("Le fichier: " & ListBox1.SelectedItem & " a bien été supprimer", vbInformation)
                    ListBox1.Items.Clear()
                    ftp()
                Else
                    ' This split gives the same URI as the else branch, because "Dirve" & "" & "/"
                    ' equals "Dirve" & "/". Both branches must stay in step if the path layout
                    ' changes.
                    If TextBox1.Text = "" Then
                        Dim Request As FtpWebRequest
                        Request = DirectCast(FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & "/" & ListBox1.SelectedItem), FtpWebRequest)
                        Request.Method = WebRequestMethods.Ftp.DeleteFile
                        Request.Credentials = New NetworkCredential("yoannsafe", passftp)
                        Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
                        MsgBox("Le fichier: " & ListBox1.SelectedItem & " a bien été supprimer", vbInformation)
                        ListBox1.Items.Clear()
                        ftp()
                    Else
                        Dim Request As FtpWebRequest
                        Request = DirectCast(FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem), FtpWebRequest)
                        Request.Method = WebRequestMethods.Ftp.DeleteFile
                        Request.Credentials = New NetworkCredential("yoannsafe", passftp)
                        Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
                        MsgBox("Le fichier: " & ListBox1.SelectedItem & " a bien été supprimer", vbInformation)
                        ListBox1.Items.Clear()
                        ftp()
                    End If
                End If
                Catch ex As Exception
                    MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
                End Try
            Else
                MsgBox("Le fichier: " & ListBox1.SelectedItem & " n'a pas été supprimer", vbInformation)
                ListBox1.Items.Clear()
                ftp()
            End If
        End If
    End Sub
    Private Sub SupprimerLeFichierSelectionnerToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SupprimerLeFichierSelectionnerToolStripMenuItem2.Click
        supprimer()
    End Sub
    ''' <summary>
    ''' Shows a QR code for the web address of the selected file. The address is built from ipsite
    ''' rather than ipserver, and ipsite is joined directly to "Utilisateur", so ipsite must end
    ''' with "/". With TextBox1 "/photos" and item "a.mp4", the text is ipsite &amp; "Utilisateur/"
    ''' &amp; tcon &amp; "/Dirve/photos/a.mp4".
    ''' </summary>
    Sub QR()
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", vbInformation)
        Else
            If TextBox1.Text = "" Then
                Dim qrgen As New QRCoder.QRCodeGenerator()
                ' ECC level Q lets the code be read with part of it damaged, at the cost of a
                ' denser pattern.
                Dim qrdata = qrgen.CreateQrCode(ipsite & "Utilisateur" & "/" & tcon & "/" & "Dirve" & "/" & ListBox1.SelectedItem, QRCodeGenerator.ECCLevel.Q)
                Dim qrobj As New QRCode(qrdata)
                ' The same string is written into Form135's text box, so the shown link and the
                ' encoded link cannot differ.
                Form135.TextBox1.Text = ipsite & "Utilisateur" & "/" & tcon & "/" & "Dirve" & "/" & ListBox1.SelectedItem
                ' GetGraphic(6) draws each QR module as 6×6 pixels.
                Form135.PictureBox1.Image = qrobj.GetGraphic(6)
                Form135.ShowDialog()
            Else
                Dim qrgen As New QRCoder.QRCodeGenerator()
                Dim qrdata = qrgen.CreateQrCode(ipsite & "Utilisateur" & "/" & tcon & "/" & "Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem, QRCodeGenerator.ECCLevel.Q)
                Dim qrobj As New QRCode(qrdata)
                Form135.TextBox1.Text = ipsite & "Utilisateur" & "/" & tcon & "/" & "Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem
                Form135.PictureBox1.Image = qrobj.GetGraphic(6)
                Form135.ShowDialog()
            End If
        End If
    End Sub
    Private Sub CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2.Click
        QR()
    End Sub
    Sub partage()
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", vbInformation)
        Else
            ' Drive2 is shown modally and receives no arguments here. Any information about the
            ' selected file must come from this form's state.
            Drive2.ShowDialog()
        End If
    End Sub
    Private Sub PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2.Click
        partage()


    End Sub
    ''' <summary>
    ''' Only the first dropped path decides the effect. The extension test uses EndsWith, which is
    ''' case-sensitive, so "clip.MP4" is refused.
    ''' </summary>
    Private Sub ListBox1_DragEnter(sender As Object, e As DragEventArgs) Handles ListBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim file As String = e.Data.GetData(DataFormats.FileDrop)(0)
            If file.EndsWith(".avi") Or file.EndsWith(".mp4") Or file.EndsWith(".mp3") Or file.EndsWith(".mkv") Or file.EndsWith(".mov") Or file.EndsWith(".wmv") Or file.EndsWith(".ts") Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub
    ''' <summary>
    ''' The drop handler rechecks only for "#", not the extension, and relies on DragEnter having
    ''' set the effect.
    ''' </summary>
    Private Sub ListBox1_DragDrop(sender As Object, e As DragEventArgs) Handles ListBox1.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim file As String = e.Data.GetData(DataFormats.FileDrop)(0)
            ' In a URI, "#" starts a fragment. A name containing it would be cut short in the
            ' path-built FTP URIs this form uses.
            If file.Contains("#") Then
                MsgBox("Le caractère: # est interdit", vbCritical)
            Else
                ' The dropped path is passed through OpenFileDialog1.FileName before drive6 opens,
                ' so drive6 can read it from this form.
                OpenFileDialog1.FileName = file
                drive6.ShowDialog()


            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens a folder when it is double-clicked. Names ending in a known media, ".zip" or ".plm"
    ''' extension are treated as files and ignored. Any other name is listed as a subfolder with
    ''' ListDirectory.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Try
            If ListBox1.SelectedItem = "" Then
                Exit Sub
            End If
            If ListBox1.SelectedItem.ToString.EndsWith(".mp4") Or ListBox1.SelectedItem.ToString.EndsWith(".mkv") Or ListBox1.SelectedItem.ToString.EndsWith(".ts") Or ListBox1.SelectedItem.ToString.EndsWith(".avi") Or ListBox1.SelectedItem.ToString.EndsWith(".mov") Or ListBox1.SelectedItem.ToString.EndsWith(".wmv") Or ListBox1.SelectedItem.ToString.EndsWith(".mp3") Or ListBox1.SelectedItem.ToString.EndsWith(".zip") Or ListBox1.SelectedItem.ToString.EndsWith(".plm") Then
                Exit Sub
            Else
                Try
                    Dim ftpRequest As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem)
                    ' The window title and TextBox1 are extended before the request is sent. On
                    ' failure TextBox1 keeps the longer path, so later URIs point at that folder.
                    Text = Text & "/" & ListBox1.SelectedItem
                    TextBox1.Text = TextBox1.Text & "/" & ListBox1.SelectedItem
                    ftpRequest.Credentials = New NetworkCredential("yoannsafe", passftp)
                    ftpRequest.Method = WebRequestMethods.Ftp.ListDirectory
                    Dim reader As StreamReader = New StreamReader(ftpRequest.GetResponse().GetResponseStream())
                    ListBox1.Items.Clear()
                    Dim ligne As String = reader.ReadLine
                    While Not ligne Is Nothing
                        ListBox1.Items.Add(ligne)
                        ligne = reader.ReadLine
                    End While
                    reader.Close()
                    ' "index.php" from the server listing is hidden from the user.
                    ListBox1.Items.Remove("index.php")
                    ' The folder create and delete menu items are hidden inside subfolders. This
                    ' matters because deldiossier and deldossier2 build root-level paths that
                    ' ignore TextBox1. PictureBox1_Click shows them again.
                    CréerUnDosierToolStripMenuItem.Visible = False
                    CréerUnDossierToolStripMenuItem.Visible = False
                    SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Visible = False
                    SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Visible = False
                    ftp()
                Catch ex As Exception
                    ListBox1.Items.Clear()
                    ftp()
                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns to the root. Clearing TextBox1 makes every later URI point at ".../Dirve/", and the
    ''' folder menu items come back.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        TextBox1.Clear()
        CréerUnDosierToolStripMenuItem.Visible = True
        CréerUnDossierToolStripMenuItem.Visible = True
        SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Visible = True
        SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Visible = True
        ftp()
    End Sub

    Private Sub CréerUnDosierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CréerUnDosierToolStripMenuItem.Click
        adddos()
    End Sub
    Sub adddos()
        drive7.ShowDialog()
    End Sub
    Private Sub CréerUnDossierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CréerUnDossierToolStripMenuItem.Click
        adddos()
    End Sub

    Private Sub SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Click
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", vbCritical)

        Else
            ' Names with a media extension are refused silently, so a file cannot be sent through
            ' folder deletion.
            If ListBox1.SelectedItem.ToString.EndsWith(".mp4") Or ListBox1.SelectedItem.ToString.EndsWith(".mkv") Or ListBox1.SelectedItem.ToString.EndsWith(".ts") Or ListBox1.SelectedItem.ToString.EndsWith(".avi") Or ListBox1.SelectedItem.ToString.EndsWith(".mov") Or ListBox1.SelectedItem.ToString.EndsWith(".wmv") Or ListBox1.SelectedItem.ToString.EndsWith(".mp3") Then
                Exit Sub
            Else
                Dim testmb As Integer
                testmb = MsgBox("Voulez-vous vraiment supprimer: " & ListBox1.SelectedItem & " est son contenu ?", vbYesNo)
                If testmb = vbYes Then
                    deldiossier()
                Else
                    MsgBox("Action annuler", vbInformation)
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Deletes a root-level folder in two steps. First it lists the folder's files into ListBox2
    ''' and deletes each one through ListBox2.SelectedItem. Then deldossier2 removes the now-empty
    ''' folder.
    ''' </summary>
    Sub deldiossier()
        ListBox2.Items.Clear()
        Try
            Dim ftpRequest As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & "/" & ListBox1.SelectedItem & "/")
            ftpRequest.Credentials = New NetworkCredential("yoannsafe", passftp)
            ftpRequest.Method = WebRequestMethods.Ftp.ListDirectory
            Dim reader As StreamReader = New StreamReader(ftpRequest.GetResponse().GetResponseStream())
            Dim ligne As String = reader.ReadLine
            While Not ligne Is Nothing
                ListBox2.Items.Add(ligne)
                ligne = reader.ReadLine
            End While
            reader.Close()
            ' listb2ab works as a descending cursor over ListBox2. With 3 entries, selection moves
            ' 0, 2, 1, so each entry is deleted once over the 3 passes. The final SetSelected(0)
            ' falls after the last deletion.
            listb2ab = ListBox2.Items.Count
            ' If the folder lists no entries, SetSelected(0) throws. Control then goes to the
            ' Catch, which starts Timer1 instead of removing the folder.
            ListBox2.SetSelected(0, True)
            Dim i As Integer
            For i = 1 To ListBox2.Items.Count
                Dim Request As FtpWebRequest
                ' The folder path always sits directly under "/Dirve/", unlike supprimer, which
                ' inserts TextBox1.
                Request = DirectCast(FtpWebRequest.Create(ipserver & "/Utilisateur/" & tcon & "/Dirve/" & ListBox1.SelectedItem & "/" & ListBox2.SelectedItem), FtpWebRequest)
                Request.Method = WebRequestMethods.Ftp.DeleteFile
                Request.Credentials = New NetworkCredential("yoannsafe", passftp)
                Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
                listb2ab = listb2ab - 1
                ListBox2.SetSelected(listb2ab, True)
            Next
            ' RemoveDirectory runs only after every listed file has been deleted. Any failed
            ' DeleteFile jumps to the Catch first.
            deldossier2()
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the folder named by ListBox1's current selection. That selection must still be the
    ''' one deldiossier emptied.
    ''' </summary>
    Sub deldossier2()
        Try
            Dim Request As FtpWebRequest
            Request = DirectCast(FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & tcon & "/" & "Dirve" & "/" & ListBox1.SelectedItem & "/"), FtpWebRequest)
            Request.Method = WebRequestMethods.Ftp.RemoveDirectory
            Request.Credentials = New NetworkCredential("yoannsafe", passftp)
            Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
        Catch ex As Exception
            ' On failure Timer3 is started and the method returns early. The counter reset, the
            ' list clearing, the success message and the refresh are all skipped.
            Timer3.Start()
            Exit Sub
        End Try
        ' The cursor and the helper list are reset only after a successful removal.
        listb2ab = 0
        ListBox2.Items.Clear()
        MsgBox("Le dossier: " & ListBox1.SelectedItem & " est sont contenue ont bien été supprimer", vbInformation)
        ftp()


    End Sub
    Private Sub SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Click
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionnez un dossier", vbCritical)
        Else
            If ListBox1.SelectedItem.ToString.EndsWith(".mp4") Or ListBox1.SelectedItem.ToString.EndsWith(".mkv") Or ListBox1.SelectedItem.ToString.EndsWith(".ts") Or ListBox1.SelectedItem.ToString.EndsWith(".avi") Or ListBox1.SelectedItem.ToString.EndsWith(".mov") Or ListBox1.SelectedItem.ToString.EndsWith(".wmv") Or ListBox1.SelectedItem.ToString.EndsWith(".mp3") Then
                Exit Sub
            Else
                Dim testmb As Integer
                testmb = MsgBox("Voulez-vous vraiment supprimer: " & ListBox1.SelectedItem & " est son contenu ?", vbYesNo)
                If testmb = vbYes Then
                    deldiossier()
                Else
                    MsgBox("Action annuler", vbInformation)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks the context menu while nothing is selected.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If ListBox1.SelectedItem = "" Then
            e.Cancel = True
        End If
    End Sub

End Class
