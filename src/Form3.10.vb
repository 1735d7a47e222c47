Imports System.Net
Imports System.IO
Imports System.Net.Mail
Imports System.Web
Imports Guna.UI.WinForms
Imports System.Data.OleDb
Imports System.IO.Compression
Imports WMPLib

Partial Public Class Form3
    Inherits Form

    ''' <summary>
    ''' Checks that the account name typed in TextBox7 exists on the FTP server. The Utilisateur
    ''' listing is mirrored as empty folders under cozip, the name is tested with Directory.Exists,
    ''' and the mirror is cleared again. A match opens the dialog through coderec; otherwise an
    ''' error is shown.
    ''' </summary>
    Sub coreco()
        If TextBox7.Text = "" Then
            MsgBox("Merci d'entrer un nom utilisateur", vbCritical)
        Else
            Try
                ' ListDirectory returns one entry name per line, read until ReadLine gives
                ' Nothing; the request authenticates with the fixed account name and passftp.
                Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/")
                request.Credentials = New NetworkCredential("ftpaccount", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory
                Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = sr.ReadLine
                Do Until line Is Nothing
                    ' A name becomes a local folder only when DansCozip confirms that cozip & name
                    ' resolves inside cozip, so a listed name such as "..\x" is skipped instead of
                    ' creating a folder outside it.
                    If DansCozip(line) Then Directory.CreateDirectory(cozip & line)
                    line = sr.ReadLine
                Loop
                sr.Close()
                ' Example: the listing holds "alice" and "bob" and TextBox7 holds "bob"; cozip &
                ' "bob" now exists, so the mirror is cleared and coderec runs.
                If Directory.Exists(cozip & TextBox7.Text) Then
                    ' The mirror is emptied on every branch so the next check starts from the
                    ' server's current listing; the non-recursive Directory.Delete succeeds
                    ' because these folders were created empty. FileInfo is used here only to take
                    ' the last segment of the folder path.
                    For Each folder As String In Directory.GetDirectories(cozip)
                        Dim dirName As New System.IO.FileInfo(folder)
                        IO.Directory.Delete(cozip & dirName.Name)
                    Next
                    coderec()
                Else
                    For Each folder As String In Directory.GetDirectories(cozip)
                        Dim dirName As New System.IO.FileInfo(folder)
                        IO.Directory.Delete(cozip & dirName.Name)
                    Next
                    MsgBox("Le compte: " & TextBox7.Text & " n'existe pas", vbCritical)
                End If
            Catch ex As Exception
                ' On any failure (connection, listing or local folder work) the mirror is still
                ' cleared, and the full exception text is shown; there is no retry here, unlike
                ' the timer versions below.
                For Each folder As String In Directory.GetDirectories(cozip)
                    Dim dirName As New System.IO.FileInfo(folder)
                    IO.Directory.Delete(cozip & dirName.Name)
                Next
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' ShowDialog is modal, so coreco does not return until Form185 is closed.
    ''' </summary>
    Sub coderec()
        Form185.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds the root as the full path of cozip with exactly one trailing separator, then tests
    ''' whether the full path of cozip &amp; nom starts with it, ignoring case. Example: with cozip
    ''' "C:\t\", nom "bob" gives "C:\t\bob" (True) and "..\x" gives "C:\x" (False); the trailing
    ''' separator keeps "C:\t2" from matching. The concatenation assumes cozip ends with a
    ''' separator, as every caller's cozip &amp; line does.
    ''' </summary>
    Private Function DansCozip(nom As String) As Boolean
        Dim racine As String = Path.GetFullPath(cozip & ".").TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim cible As String = Path.GetFullPath(cozip & nom)
        Return cible.StartsWith(racine, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' Same mirror-and-check as coreco, but for a new account name in TextBox4: an existing name is
    ''' refused, a free one continues to ftp(). The timer is stopped first so no tick starts while
    ''' the blocking FTP call runs; on failure the mirror is cleared and the timer restarted, so the
    ''' check repeats each interval until it gets through.
    ''' </summary>
    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        Timer9.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/")
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
            Dim line As String = sr.ReadLine
            Do Until line Is Nothing
                If DansCozip(line) Then Directory.CreateDirectory(cozip & line)
                line = sr.ReadLine
            Loop
            sr.Close()
            If Directory.Exists(cozip & TextBox4.Text) Then
                For Each folder As String In Directory.GetDirectories(cozip)
                    Dim dirName As New System.IO.FileInfo(folder)
                    IO.Directory.Delete(cozip & dirName.Name)
                Next
                MsgBox("Le nom: " & TextBox4.Text & " est déjà utiliser", vbCritical)
            Else
                For Each folder As String In Directory.GetDirectories(cozip)
                    Dim dirName As New System.IO.FileInfo(folder)
                    IO.Directory.Delete(cozip & dirName.Name)
                Next
                ftp()
            End If
        Catch ex As Exception
            For Each folder As String In Directory.GetDirectories(cozip)
                Dim dirName As New System.IO.FileInfo(folder)
                IO.Directory.Delete(cozip & dirName.Name)
            Next
            Timer9.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the TextBox4 account folder on the server, then continues with ftp7. GetResponse
    ''' raises any FTP error response as an exception, so any refusal restarts the timer and the
    ''' same MakeDirectory is retried on the next tick.
    ''' </summary>
    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        Timer10.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text)
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ftp7()
        Catch ex As Exception
            Timer10.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Same create-then-continue step for the Dictée subfolder of the new account; only after it
    ''' succeeds is ftppc called, otherwise the timer retries.
    ''' </summary>
    Private Sub Timer23_Tick(sender As Object, e As EventArgs) Handles Timer23.Tick
        Timer23.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/" & "Dictée" & "/")
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ftppc()
        Catch ex As Exception
            Timer23.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the pc subfolder of the new account, the folder that Timer36 later fills with one
    ''' folder per machine, then hands on to ftp3.
    ''' </summary>
    Private Sub Timer24_Tick(sender As Object, e As EventArgs) Handles Timer24.Tick
        Timer24.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/" & "pc" & "/")
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ftp3()
        Catch ex As Exception
            Timer24.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the Dirve subfolder of the new account with the same retry-on-exception pattern,
    ''' then hands on to ftp2.
    ''' </summary>
    Private Sub Timer25_Tick(sender As Object, e As EventArgs) Handles Timer25.Tick
        Timer25.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & "/" & TextBox4.Text & "/" & "Dirve")
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ftp2()
        Catch ex As Exception
            Timer25.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Uploads the local compte\index.php into the account's dirve folder, then calls intexup3. The
    ''' local file is kept here; Timer34 is the step that deletes it after its own upload.
    ''' </summary>
    Private Sub Timer32_Tick(sender As Object, e As EventArgs) Handles Timer32.Tick
        Timer32.Stop()
        Try
            My.Computer.Network.UploadFile(compte & "index.php", ipserver & "/" & "Utilisateur" & "/" & "/" & TextBox4.Text & "/dirve/" & "index.php")
            intexup3()
        Catch ex As Exception
            Timer32.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the same index.php into the account's pc folder; the local index.php and photo.png
    ''' are deleted only after that upload returns, so a failed upload leaves them in place for the
    ''' retry.
    ''' </summary>
    Private Sub Timer34_Tick(sender As Object, e As EventArgs) Handles Timer34.Tick
        Timer34.Stop()
        Try
            My.Computer.Network.UploadFile(compte & "index.php", ipserver & "/" & "Utilisateur" & "/" & "/" & TextBox4.Text & "/pc/" & "index.php")
            IO.File.Delete(compte & "index.php")
            IO.File.Delete(compte & "photo.png")
            ft5()
        Catch ex As Exception
            Timer34.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Same account-exists check as coreco on TextBox7, but a match continues with co2 and an
    ''' exception silently clears the mirror and restarts the timer instead of showing the error.
    ''' </summary>
    Private Sub Timer35_Tick(sender As Object, e As EventArgs) Handles Timer35.Tick
        Timer35.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/")
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
            Dim line As String = sr.ReadLine
            Do Until line Is Nothing
                If DansCozip(line) Then Directory.CreateDirectory(cozip & line)
                line = sr.ReadLine
            Loop
            sr.Close()
            If Directory.Exists(cozip & TextBox7.Text) Then
                For Each folder As String In Directory.GetDirectories(cozip)
                    Dim dirName As New System.IO.FileInfo(folder)
                    IO.Directory.Delete(cozip & dirName.Name)
                Next
                co2()
            Else
                For Each folder As String In Directory.GetDirectories(cozip)
                    Dim dirName As New System.IO.FileInfo(folder)
                    IO.Directory.Delete(cozip & dirName.Name)
                Next
                MsgBox("Le compte: " & TextBox7.Text & " n'existe pas", vbCritical)
            End If
        Catch ex As Exception
            For Each folder As String In Directory.GetDirectories(cozip)
                Dim dirName As New System.IO.FileInfo(folder)
                IO.Directory.Delete(cozip & dirName.Name)
            Next
            Timer35.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Creates a folder named after this machine (My.Computer.Name) under the TextBox7 account's pc
    ''' folder, then calls co11; any exception restarts the timer.
    ''' </summary>
    Private Sub Timer36_Tick(sender As Object, e As EventArgs) Handles Timer36.Tick
        Timer36.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc" & "/" & My.Computer.Name)
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            co11()
        Catch ex As Exception
            Timer36.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Uploads cozip\index.php into this machine's folder and removes the local copy only once the
    ''' upload has returned, then calls co14.
    ''' </summary>
    Private Sub Timer37_Tick(sender As Object, e As EventArgs) Handles Timer37.Tick
        Timer37.Stop()
        Try
            My.Computer.Network.UploadFile(cozip & "index.php", ipserver & "/" & "utilisateur" & "/" & TextBox7.Text & "/pc" & "/" & My.Computer.Name & "/index.php")
            IO.File.Delete(cozip & "index.php")
            co14()
        Catch ex As Exception
            Timer37.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Same upload-then-delete step for cozip\info.txt, followed by co10.
    ''' </summary>
    Private Sub Timer38_Tick(sender As Object, e As EventArgs) Handles Timer38.Tick
        Timer38.Stop()
        Try
            My.Computer.Network.UploadFile(cozip & "info.txt", ipserver & "/" & "utilisateur" & "/" & TextBox7.Text & "/pc" & "/" & My.Computer.Name & "/info.txt")
            IO.File.Delete(cozip & "info.txt")
            co10()
        Catch ex As Exception
            Timer38.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the entries of the account's pc folder, one per machine folder, as local folders
    ''' under cozip. The mirror is not cleared here, so the folders still exist under cozip when
    ''' co9b is called.
    ''' </summary>
    Private Sub Timer39_Tick(sender As Object, e As EventArgs) Handles Timer39.Tick
        Timer39.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/")
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
            Dim line As String = sr.ReadLine
            Do Until line Is Nothing
                If DansCozip(line) Then Directory.CreateDirectory(cozip & line)
                line = sr.ReadLine
            Loop
            co9b()
            sr.Close()
        Catch ex As Exception
            Timer39.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Empties this machine's folder on the server by sending one DeleteFile request per listed
    ''' name, then calls coco9b. If any delete fails the timer restarts, and the next tick lists the
    ''' folder again, so names already removed are not requested twice.
    ''' </summary>
    Private Sub Timer40_Tick(sender As Object, e As EventArgs) Handles Timer40.Tick
        Timer40.Stop()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/" & My.Computer.Name)
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
            Dim line As String = sr.ReadLine
            Do Until line Is Nothing
                Dim monrequetfille As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/" & My.Computer.Name & "/" & line)
                monrequetfille.Method = WebRequestMethods.Ftp.DeleteFile
                monrequetfille.Credentials = New NetworkCredential("ftpaccount", passftp)
                Dim response2 = CType(monrequetfille.GetResponse(), FtpWebResponse)
                response2.Close()
                line = sr.ReadLine
            Loop
            sr.Close()
            coco9b()
        Catch ex As Exception
            Timer40.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Removes this machine's folder itself, run after Timer40 has deleted its files, then calls
    ''' co9a; a refusal restarts the timer.
    ''' </summary>
    Private Sub Timer41_Tick(sender As Object, e As EventArgs) Handles Timer41.Tick
        Timer41.Stop()
        Try
            Dim monrequetfille As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/" & My.Computer.Name)
            monrequetfille.Method = WebRequestMethods.Ftp.RemoveDirectory
            monrequetfille.Credentials = New NetworkCredential("ftpaccount", passftp)
            Dim response = CType(monrequetfille.GetResponse(), FtpWebResponse)
            co9a()
        Catch ex As Exception
            Timer41.Start()
        End Try
    End Sub

    ''' <summary>
    ''' The current image is disposed before being replaced so its resources are released. The
    ''' chosen file is loaded, the profile's old photo.png is deleted, and the loaded image is saved
    ''' as the new photo.png in the folder named by dosprofils and nomprofils.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        If OpenFileDialog5.ShowDialog = DialogResult.OK Then
            GunaCirclePictureBox1.Image.Dispose()
            GunaCirclePictureBox1.Image = Image.FromFile(OpenFileDialog5.FileName)
            IO.File.Delete(dosprofils & nomprofils & "\photo.png")
            GunaCirclePictureBox1.Image.Save(dosprofils & nomprofils & "/photo.png")
            MsgBox("Votre photo de profil a bien été changer", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Works in two clicks: the first shows TextBox13 and sets changernomprof to 1, the second
    ''' validates the name. An empty name keeps the box open; a name already used by a profile
    ''' folder is refused. Otherwise the name is tested by creating and at once deleting a folder
    ''' with that name inside the current profile, and any exception means the file system rejected
    ''' a character. An accepted name is only stored in profilnomtemps, to be applied when the
    ''' settings are closed.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        If changernomprof = 1 Then
            If TextBox13.Text = "" Then
                profilnomtemps = ""
                MsgBox("Merci d'entrer un nom", vbExclamation)
            Else
                If Directory.Exists(dosprofils + TextBox13.Text & "/") Then
                    changernomprof = 0
                    TextBox13.Hide()
                    TextBox13.Clear()
                    profilnomtemps = ""
                    MsgBox("Le profil existe déjà merci d'entrer un autre nom", vbExclamation)
                Else
                    Try
                        Directory.CreateDirectory(dosprofils & "/" & nomprofils & "/" + TextBox13.Text & "/")
                        Directory.Delete(dosprofils & "/" & nomprofils & "/" + TextBox13.Text & "/")
                        profilnomtemps = TextBox13.Text
                        changernomprof = 0
                        TextBox13.Hide()
                        TextBox13.Clear()
                        MsgBox("Merci de fermer les paramètres pour enregistrer votre nom", vbInformation)
                    Catch ex As Exception
                        changernomprof = 0
                        TextBox13.Hide()
                        profilnomtemps = ""
                        MsgBox("Votre nom contient des caractère interdit", vbExclamation)
                    End Try
                End If
            End If
        Else
            TextBox13.Show()
            changernomprof = 1
        End If

    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Form198.ShowDialog()

    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        Form199.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checking the box disables Button38; unchecking it deletes the profile's passe.txt when
    ''' present and re-enables the button, so turning the option off also removes the stored
    ''' password file.
    ''' </summary>
    Private Sub CheckBox27_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox27.CheckedChanged
        If CheckBox27.Checked = True Then
            Button38.Enabled = False
        Else
            If IO.File.Exists(dosprofils & nomprofils & "\passe.txt") Then
                IO.File.Delete(dosprofils & nomprofils & "\passe.txt")
                Button38.Enabled = True
            Else
                Button38.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps Button11's caption in step with the account name typed in TextBox7.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text = "" Then
            Button11.Text = "Connection"
        Else
            Button11.Text = "Connection a: " & TextBox7.Text
        End If
    End Sub

    ''' <summary>
    ''' The caption tells which mode to open: with the "Modifier" caption, Form201.start is set to 1
    ''' before the dialog opens; otherwise Form201 opens with whatever start already holds.
    ''' </summary>
    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        If Button38.Text = "Modifier votre mots de passe" Then
            Form201.start = 1
            Form201.ShowDialog()
        Else
            Form201.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Deletes the profile's passe.txt and switches Button38 to its "Créer" caption, so the next
    ''' Button38 click opens Form201 without setting start. It also discards any pending name in
    ''' profilnomtemps, re-enables CheckBox27 and disables this button until a password exists
    ''' again.
    ''' </summary>
    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        profilnomtemps = ""
        IO.File.Delete(dosprofils & nomprofils & "\passe.txt")
        Button38.Text = "Créer un mot de passe"
        CheckBox27.Enabled = True
        MsgBox("Le mot de passe a bien été supprimer", vbInformation)
        Button39.Enabled = False
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        Form202.ShowDialog()
    End Sub
End Class
