Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.IO.Compression
Imports System.ComponentModel
Imports System.Security.Cryptography

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    'ce que BackgroundWorker1 exporte et ce que BackgroundWorker2 restaure (lus sur le fil de l'interface)
    Dim partiesexport As New List(Of String)
    Dim fichierexport As String = ""
    Dim fichierrestauration As String = ""

#Region "compte: connexion"
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        coreco()
    End Sub

    ''' <summary>
    ''' e.KeyData includes modifier keys, so it equals Keys.Enter only when no modifier is held;
    ''' Shift+Enter or Ctrl+Enter do not call coreco.
    ''' </summary>
    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyDown
        If e.KeyData = Keys.Enter Then
            coreco()
        End If
    End Sub

    Private Sub TextBox8_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox8.KeyDown
        If e.KeyData = Keys.Enter Then
            coreco()
        End If
    End Sub

    'Timer39: liste des pc du compte puis co9b
    Public Sub co2()
        ' Post-login chain: co2, co9b, (coco9b), co9a, co11, co14, co10, coenvoi, co12. Each step
        ' calls the next only after its server operation succeeds. On any exception it starts its
        ' own timer and the chain stops at that step.
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/")
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
            Dim line As String = sr.ReadLine
            Do Until line Is Nothing
                ' Each PC name in the server listing that DansCozip accepts becomes an empty local
                ' folder under cozip. co9b later uses these folders as markers.
                If DansCozip(line) Then Directory.CreateDirectory(cozip & line)
                line = sr.ReadLine
            Loop
            sr.Close()
            ' co9b is reached only after the whole listing has been read. If the request or a read
            ' throws, the markers created so far stay on disk and Timer39 is started instead.
            co9b()
        Catch ex As Exception
            Timer39.Start()
        End Try
    End Sub

    'ce pc est déjà dans le compte: on vide son dossier (Timer40), sinon on le crée (Timer36)
    Public Sub co9b()
        ' The marker for this machine exists only if co2 saw its name on the server. This branch
        ' therefore handles a PC that was registered before: its remote folder is emptied, removed
        ' and created again.
        If Directory.Exists(cozip & My.Computer.Name) Then
            ' Both branches remove every marker folder under cozip. Directory.Delete without the
            ' recursive flag only removes empty folders, and those are what co2 creates.
            For Each folder As String In Directory.GetDirectories(cozip)
                Dim dirName As New System.IO.FileInfo(folder)
                IO.Directory.Delete(cozip & dirName.Name)
            Next
            Try
                ' Lists the files in this PC's remote folder and deletes them one at a time, so
                ' that coco9b's RemoveDirectory runs on an emptied folder.
                Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/" & My.Computer.Name)
                request.Credentials = New NetworkCredential("ftpaccount", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory
                Dim sr As New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = sr.ReadLine
                Do Until line Is Nothing
                    Dim monrequetfille As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/" & My.Computer.Name & "/" & line)
                    monrequetfille.Method = WebRequestMethods.Ftp.DeleteFile
                    monrequetfille.Credentials = New NetworkCredential("ftpaccount", passftp)
                    ' Each delete response is closed before the next name is read. A failed delete
                    ' leaves the loop through the Catch, skips coco9b and starts Timer40.
                    Dim response2 = CType(monrequetfille.GetResponse(), FtpWebResponse)
                    response2.Close()
                    line = sr.ReadLine
                Loop
                sr.Close()
                coco9b()
            Catch ex As Exception
                Timer40.Start()
            End Try
        Else
            For Each folder As String In Directory.GetDirectories(cozip)
                Dim dirName As New System.IO.FileInfo(folder)
                IO.Directory.Delete(cozip & dirName.Name)
            Next
            co9a()
        End If
    End Sub

    'Timer41: suppression du dossier du pc
    Public Sub coco9b()
        Try
            ' Removes the emptied PC folder so that co9a can create it afresh. On failure, Timer41
            ' is started and co9a is not reached.
            Dim monrequetfille As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox7.Text & "/pc/" & My.Computer.Name)
            monrequetfille.Method = WebRequestMethods.Ftp.RemoveDirectory
            monrequetfille.Credentials = New NetworkCredential("ftpaccount", passftp)
            Dim response = CType(monrequetfille.GetResponse(), FtpWebResponse)
            co9a()
        Catch ex As Exception
            Timer41.Start()
        End Try
    End Sub

    'Timer36: création du dossier du pc
    Public Sub co9a()
        Try
            ' Creates Utilisateur/<account>/pc/<machine name> for both new and previously
            ' registered PCs, so every completed login ends with a fresh PC folder.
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

    'Timer37: index.php du pc
    Public Sub co11()
        ' Both local files are rewritten on every call, including retries. Each is deleted only
        ' after its own upload succeeds, so co14 still finds info.txt after co11 has been retried.
        Dim myWriter1 As StreamWriter = New StreamWriter(cozip & "index.php")
        myWriter1.WriteLine("<?php")
        myWriter1.WriteLine("echo " & Chr(34) & "Erreur 404 page non trouvez" & Chr(34) & ";")
        myWriter1.WriteLine("?>")
        myWriter1.Close()
        Dim myWriter13 As StreamWriter = New StreamWriter(cozip & "info.txt")
        myWriter13.WriteLine("nom du pc: " & My.Computer.Name)
        myWriter13.WriteLine("OS: " & My.Computer.Info.OSFullName)
        myWriter13.Close()
        Try
            My.Computer.Network.UploadFile(cozip & "index.php", ipserver & "/" & "utilisateur" & "/" & TextBox7.Text & "/pc" & "/" & My.Computer.Name & "/index.php")
            IO.File.Delete(cozip & "index.php")
            co14()
        Catch ex As Exception
            Timer37.Start()
        End Try
    End Sub

    'Timer38: info.txt du pc
    Public Sub co14()
        Try
            ' info.txt carries the machine name and OS full name written by co11. It goes into the
            ' PC folder that co9a created, and co10 runs only once it has been sent.
            My.Computer.Network.UploadFile(cozip & "info.txt", ipserver & "/" & "utilisateur" & "/" & TextBox7.Text & "/pc" & "/" & My.Computer.Name & "/info.txt")
            IO.File.Delete(cozip & "info.txt")
            co10()
        Catch ex As Exception
            Timer38.Start()
        End Try
    End Sub

    Public Sub co10()
        ' Opening and closing a StreamWriter creates co.zip as a zero-byte file, or truncates an
        ' existing one. coenvoi then uploads it over the account's co.zip.
        Dim cozipvide As New StreamWriter(cozip & "co.zip")
        cozipvide.Close()
        coenvoi()
    End Sub

    'Timer48: co.zip vide sur le serveur, aucune demande de déconnexion en attente
    Public Sub coenvoi()
        Try
            My.Computer.Network.UploadFile(cozip & "co.zip", ipserver & "/utilisateur/" & TextBox7.Text & "/co.zip")
            ' The local empty file is removed only after the upload. While Timer48 keeps retrying,
            ' the same file is sent again.
            IO.File.Delete(cozip & "co.zip")
            co12()
        Catch ex As Exception
            Timer48.Start()
        End Try
    End Sub

    Public Sub co12()
        ' compteco receives the account name. affichercompte reads it back from the first line to
        ' fill Label21, so this write must come before the affichercompte call below.
        Dim wfile As New StreamWriter(compteco)
        wfile.WriteLine(TextBox7.Text)
        wfile.Close()
        Dim wfile2 As New StreamWriter(comtpeco2)
        wfile2.WriteLine(1)
        wfile2.Close()
        ' Form1's drive and chat menu items become visible only here, after every server step of
        ' the chain has succeeded.
        Form1.DriveToolStripMenuItem.Visible = True
        Form1.TchatEnLigneToolStripMenuItem.Visible = True
        Form1.NotifyIcon1.BalloonTipTitle = "Connection"
        Form1.NotifyIcon1.BalloonTipText = "Vous êtes bien connecter au compte: " & TextBox7.Text
        Form1.NotifyIcon1.ShowBalloonTip(0)
        TextBox8.Clear()
        affichercompte()
        ' Label21 was just filled by affichercompte from compteco, so the message shows the name
        ' as read back from that file.
        MsgBox("Vous êtes bien connecter au compte: " & Label21.Text, MsgBoxStyle.Information)
        load7()
    End Sub

    'ouverture des paramètres avec un compte connecté
    Public Sub loadco()
        ' Used when an account is already recorded. It relies on compteco existing and holding a
        ' name, because affichercompte reads its first line without a check.
        affichercompte()
        finiload()
        load7()
    End Sub

    Public Sub load8()
        'surveille co.zip sur le serveur (Timer5) pour la déconnexion à distance
        Timer5.Start()
    End Sub

    ''' <summary>
    ''' Timer57 acts as a one-shot delay: it stops itself before calling load7, so each Start yields
    ''' one load7 call.
    ''' </summary>
    Private Sub Timer57_Tick(sender As Object, e As EventArgs) Handles Timer57.Tick
        Timer57.Stop()
        load7()
    End Sub

    ''' <summary>
    ''' Stopping first keeps the timer from firing again while coenvoi runs. coenvoi restarts
    ''' Timer48 itself if the upload fails again, so retries continue until it succeeds.
    ''' </summary>
    Private Sub Timer48_Tick(sender As Object, e As EventArgs) Handles Timer48.Tick
        Timer48.Stop()
        coenvoi()
    End Sub

    Sub affichercompte()
        Label17.Hide()
        Label18.Hide()
        TextBox7.Hide()
        TextBox8.Hide()
        Button11.Hide()
        Button12.Hide()
        LinkLabel2.Hide()
        Label12.Hide()
        Label13.Hide()
        Label15.Hide()
        Label16.Hide()
        TextBox4.Hide()
        TextBox5.Hide()
        TextBox6.Hide()
        Button6.Hide()
        CheckBox24.Hide()
        LinkLabel1.Hide()
        Panel1.Hide()
        Panel2.Show()
        PictureBox4.Show()
        ' An empty compteco gives an empty array and compt(0) throws IndexOutOfRangeException. A
        ' missing file throws FileNotFoundException.
        Dim compt As String() = IO.File.ReadAllLines(compteco)
        Label21.Text = compt(0)
    End Sub

    Sub afficherconnexion()
        ' Resetting ergister to 0 keeps it in step with the view, so the next Button12 click opens
        ' the sign-up fields.
        ergister = 0
        Button12.Text = "Créer un compte"
        Label12.Hide()
        Label13.Hide()
        Label15.Hide()
        Label16.Hide()
        TextBox4.Hide()
        TextBox5.Hide()
        TextBox6.Hide()
        Button6.Hide()
        CheckBox24.Hide()
        LinkLabel1.Hide()
        Panel2.Hide()
        PictureBox4.Hide()
        Panel1.Show()
        Label17.Show()
        Label18.Show()
        TextBox7.Show()
        TextBox8.Show()
        Button11.Show()
        Button12.Show()
        LinkLabel2.Show()
    End Sub

    'déconnexion demandée par Button13, ou par le serveur (Timer5 puis deco7)
    Public Sub deco()
        ' Remote-disconnect polling is stopped before Form1.deco and decofini run, so Timer5 no
        ' longer checks co.zip for the account being logged out.
        Timer5.Stop()
        Form1.deco()
        decofini()
        afficherconnexion()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment vous déconnecter du compte: " & Label21.Text, MsgBoxStyle.YesNo)
        If g = vbYes Then
            deco()
        End If
    End Sub

    'mot de passe oublier (LinkLabel2): le mot de passe du compte est envoyer sur son adresse mail
    Public Sub mail2()
        ' Only an empty name is rejected here. An unknown name reaches DownloadFile, which throws,
        ' and this method catches nothing.
        If TextBox7.Text = "" Then
            MsgBox("Merci d'entrer un nom utilisateur", vbCritical)
            Exit Sub
        End If
        ' Stale copies from an earlier attempt are removed first. The fresh downloads are read and
        ' deleted at once, so neither file stays under cozip.
        If IO.File.Exists(cozip & "mail.txt") Then IO.File.Delete(cozip & "mail.txt")
        If IO.File.Exists(cozip & "pass.txt") Then IO.File.Delete(cozip & "pass.txt")
        My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & TextBox7.Text & "/mail.txt", cozip & "mail.txt")
        My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & TextBox7.Text & "/pass.txt", cozip & "pass.txt")
        Dim lines As String() = IO.File.ReadAllLines(cozip & "mail.txt")
        Dim lines2 As String() = IO.File.ReadAllLines(cozip & "pass.txt")
        IO.File.Delete(cozip & "mail.txt")
        IO.File.Delete(cozip & "pass.txt")
        ' Only the first line of each file is used. It holds the base64 text that cryptagecompte
        ' wrote at sign-up in ft5.
        Dim adresse As String = décryptagecompte(lines(0))
        Dim motdepasse As String = décryptagecompte(lines2(0))
        Dim client As New Net.WebClient
        Dim pass As String = client.DownloadString("http://files.player.example/app/passmail.txt")
        Dim mailBody As String = "Vous avez oublier le mots de passe de votre compte: " & TextBox7.Text & vbCrLf & vbCrLf & "Le mots de passe est: " & motdepasse
        Dim Msg As New MailMessage
        Dim SmtpMail As New SmtpClient("mail48.lwspanel.com")
        Msg.From = New MailAddress("noreply@player.example")
        Msg.To.Add(adresse)
        Msg.Subject = "Mots de passe oublier"
        Msg.Body = mailBody
        ' With EnableSsl on port 587, SmtpClient upgrades the connection with STARTTLS before
        ' sending credentials. Send blocks the UI thread until the server answers or throws.
        SmtpMail.Port = "587"
        SmtpMail.Credentials = New Net.NetworkCredential("noreply@player.example", pass)
        SmtpMail.EnableSsl = True
        SmtpMail.Send(Msg)
        MsgBox("Votre mot de passe a été envoyé sur votre l'adresse mail", MsgBoxStyle.Information)
    End Sub

    'pass.txt, mail.txt (du compte) et passe.txt (du profil) sont écrits en DES puis base64
    Function cryptagecompte(texte As String) As String
        ' Text becomes UTF-8 bytes, is encrypted in one TransformFinalBlock call with DES (default
        ' CBC mode and PKCS7 padding), then base64-encoded. Example: a 5-byte text pads to one
        ' 8-byte block and gives 12 base64 characters; an 8-byte text pads to 16 bytes and 24
        ' characters.
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(texte)
        ' DES takes only an 8-byte key, so this string must encode to exactly 8 UTF-8 bytes or
        ' setting Key throws. Both functions must use identical bytes for pass.txt and mail.txt to
        ' round-trip.
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")
        Dim cryptos As New DESCryptoServiceProvider()
        cryptos.Key = key
        ' Because the IV equals the key, the same input always gives the same output.
        cryptos.IV = key
        Dim enc As ICryptoTransform = cryptos.CreateEncryptor()
        Dim encbytes As Byte() = enc.TransformFinalBlock(bytes, 0, bytes.Length)
        Return Convert.ToBase64String(encbytes)
    End Function

    Function décryptagecompte(texte As String) As String
        ' Reverses cryptagecompte step by step. A line that is not base64 throws FormatException;
        ' text made with other key bytes or damaged usually fails the padding check with
        ' CryptographicException.
        Dim encbytes As Byte() = Convert.FromBase64String(texte)
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")
        Dim cryptos As New DESCryptoServiceProvider()
        cryptos.Key = key
        cryptos.IV = key
        Dim dec As ICryptoTransform = cryptos.CreateDecryptor()
        Dim bytesdecrypted As Byte() = dec.TransformFinalBlock(encbytes, 0, encbytes.Length)
        Return System.Text.Encoding.UTF8.GetString(bytesdecrypted)
    End Function
#End Region

#Region "compte: inscription"
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' ergister records which fields are shown: 0 for login, 1 for sign-up. Button12's caption
        ' always names the view the next click will open.
        If ergister = 0 Then
            ergister = 1
            Button12.Text = "Se connecter"
            Label17.Hide()
            Label18.Hide()
            TextBox7.Hide()
            TextBox8.Hide()
            Button11.Hide()
            LinkLabel2.Hide()
            Label12.Show()
            Label13.Show()
            Label15.Show()
            Label16.Show()
            TextBox4.Show()
            TextBox5.Show()
            TextBox6.Show()
            Button6.Show()
            CheckBox24.Show()
            LinkLabel1.Show()
        Else
            afficherconnexion()
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If TextBox4.Text = "" Then
            Button6.Text = "Créer le compte"
        Else
            ' The caption repeats the typed name; for example, x1 gives "Créer le compte: x1".
            Button6.Text = "Créer le compte: " & TextBox4.Text
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        condition_d_utilisation.ShowDialog()
    End Sub

    'TextBox4 nom, TextBox5 mot de passe, TextBox6 adresse mail
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        ' Checks run in order and stop at the first failure with its own message. Nothing is sent
        ' to the server until all five pass.
        If TextBox4.Text = "" Then
            MsgBox("Merci d'entrer un nom utilisateur", vbExclamation) : Exit Sub
        End If
        ' The name becomes a folder on the server and part of every path in the sign-up chain, so
        ' any character from Path.GetInvalidFileNameChars is refused.
        If TextBox4.Text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            MsgBox("Votre nom contient des caractère interdit", vbExclamation) : Exit Sub
        End If
        If TextBox5.Text = "" Then
            MsgBox("Merci d'entrer un mot de passe", vbExclamation) : Exit Sub
        End If
        If TextBox6.Text.Contains("@") = False Or TextBox6.Text.Contains(".") = False Then
            MsgBox("Merci d'entrer un mail", vbExclamation) : Exit Sub
        End If
        If CheckBox24.Checked = False Then
            MsgBox("Merci d'accepter les conditions d'utilisation", vbExclamation) : Exit Sub
        End If
        ' Sign-up starts through Timer9 rather than being called from here.
        Timer9.Start()
    End Sub

    'Timer10: dossier de l'utilisateur
    Public Sub ftp()
        ' Sign-up chain: ftp, ftp7, ftppc, ftp3, ftp2, intexup3, ft5, ftattfile, ftplaylist, ft6
        ' to ft10, ft11. index.php is written locally once here, uploaded twice (ftp2 and
        ' intexup3), then deleted.
        Dim myWriter1 As StreamWriter = New StreamWriter(compte & "index.php")
        myWriter1.WriteLine("<?php")
        myWriter1.WriteLine("echo " & Chr(34) & "Erreur 404 page non trouvez" & Chr(34) & ";")
        myWriter1.WriteLine("?>")
        myWriter1.Close()
        Try
            ' Every step builds its path from TextBox4, so the name must stay unchanged until ft11
            ' clears it. Editing it mid-chain would spread the account across two folders.
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text)
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ' The next step runs only on success. On exception, Timer10 is started and no further
            ' folder is created.
            ftp7()
        Catch ex As Exception
            Timer10.Start()
        End Try
    End Sub

    'Timer23: Dictée
    Public Sub ftp7()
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

    'Timer24: pc
    Public Sub ftppc()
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

    'Timer25: Dirve
    Public Sub ftp3()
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

    'Timer32: index.php du drive
    Public Sub ftp2()
        Try
            ' The local index.php is not deleted here because intexup3 uploads the same file into
            ' the pc folder.
            My.Computer.Network.UploadFile(compte & "index.php", ipserver & "/" & "Utilisateur" & "/" & "/" & TextBox4.Text & "/dirve/" & "index.php")
            intexup3()
        Catch ex As Exception
            Timer32.Start()
        End Try
    End Sub

    'Timer34: index.php des pc
    Public Sub intexup3()
        Try
            My.Computer.Network.UploadFile(compte & "index.php", ipserver & "/" & "Utilisateur" & "/" & "/" & TextBox4.Text & "/pc/" & "index.php")
            ' File.Delete does not throw when the file is absent, so photo.png is removed if
            ' present and ignored otherwise.
            IO.File.Delete(compte & "index.php")
            IO.File.Delete(compte & "photo.png")
            ft5()
        Catch ex As Exception
            Timer34.Start()
        End Try
    End Sub

    'les fichiers du compte, envoyés par ft6 à ft10
    Public Sub ft5()
        ' Password and address are stored only as cryptagecompte output, one line each. mail2
        ' later decrypts the first line of each file.
        Dim sw1 As New StreamWriter(compte & "pass.txt")
        sw1.WriteLine(cryptagecompte(TextBox5.Text))
        sw1.Close()
        Dim sw2 As New StreamWriter(compte & "mail.txt")
        sw2.WriteLine(cryptagecompte(TextBox6.Text))
        sw2.Close()
        'ligne 2: synchronisation de l'historique, 1 activer, 2 désactivée (load7)
        Dim sw3 As New StreamWriter(compte & "setting.txt")
        sw3.WriteLine(0)
        sw3.WriteLine(2)
        sw3.Close()
        ' historique.txt and co.zip are created empty; opening and closing a StreamWriter is
        ' enough to produce a zero-byte file.
        Dim sw4 As New StreamWriter(compte & "historique.txt")
        sw4.Close()
        Dim sw5 As New StreamWriter(compte & "co.zip")
        sw5.Close()
        ' ft5 has no network step and no retry timer. Its five files stay on disk until ft6 to
        ' ft10 have uploaded each one.
        ftattfile()
    End Sub

    'Timer42: driveattfile (les fichiers que les autres utilisateurs envoient, Drive5)
    Public Sub ftattfile()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/" & "driveattfile")
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ftplaylist()
        Catch ex As Exception
            Timer42.Start()
        End Try
    End Sub

    'Timer49: playlist (les playlists que l'utilisateur met en ligne, Form191)
    Public Sub ftplaylist()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/" & "playlist")
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("ftpaccount", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ft6()
        Catch ex As Exception
            Timer49.Start()
        End Try
    End Sub

    'Timer43: pass.txt
    Public Sub ft6()
        Try
            My.Computer.Network.UploadFile(compte & "pass.txt", ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/pass.txt")
            ' pass.txt is deleted only after a successful upload, so a retry from Timer43 finds it
            ' again. ft7 to ft10 follow the same rule with their timers.
            IO.File.Delete(compte & "pass.txt")
            ft7()
        Catch ex As Exception
            Timer43.Start()
        End Try
    End Sub

    'Timer44: mail.txt
    Public Sub ft7()
        Try
            My.Computer.Network.UploadFile(compte & "mail.txt", ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/mail.txt")
            IO.File.Delete(compte & "mail.txt")
            ft8()
        Catch ex As Exception
            Timer44.Start()
        End Try
    End Sub

    'Timer45: setting.txt
    Public Sub ft8()
        Try
            My.Computer.Network.UploadFile(compte & "setting.txt", ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/setting.txt")
            IO.File.Delete(compte & "setting.txt")
            ft9()
        Catch ex As Exception
            Timer45.Start()
        End Try
    End Sub

    'Timer46: historique.txt
    Public Sub ft9()
        Try
            My.Computer.Network.UploadFile(compte & "historique.txt", ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/historique.txt")
            IO.File.Delete(compte & "historique.txt")
            ft10()
        Catch ex As Exception
            Timer46.Start()
        End Try
    End Sub

    'Timer47: co.zip vide (Timer5)
    Public Sub ft10()
        Try
            My.Computer.Network.UploadFile(compte & "co.zip", ipserver & "/" & "Utilisateur" & "/" & TextBox4.Text & "/co.zip")
            IO.File.Delete(compte & "co.zip")
            ft11()
        Catch ex As Exception
            Timer47.Start()
        End Try
    End Sub

    Public Sub ft11()
        MsgBox("Votre compte: " & TextBox4.Text & " a bien été créer" & vbNewLine & "Vous pouvez maintenant vous connecter", MsgBoxStyle.Information)
        ' The login form reopens with the new account's name already entered in TextBox7.
        TextBox7.Text = TextBox4.Text
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        CheckBox24.Checked = False
        afficherconnexion()
    End Sub

    ''' <summary>
    ''' Timers 42 to 47 and 49 share one pattern: stop, then rerun the step that failed. That step
    ''' restarts the timer if it fails again.
    ''' </summary>
    Private Sub Timer42_Tick(sender As Object, e As EventArgs) Handles Timer42.Tick
        Timer42.Stop()
        ftattfile()
    End Sub

    Private Sub Timer49_Tick(sender As Object, e As EventArgs) Handles Timer49.Tick
        Timer49.Stop()
        ftplaylist()
    End Sub

    Private Sub Timer43_Tick(sender As Object, e As EventArgs) Handles Timer43.Tick
        Timer43.Stop()
        ft6()
    End Sub

    Private Sub Timer44_Tick(sender As Object, e As EventArgs) Handles Timer44.Tick
        Timer44.Stop()
        ft7()
    End Sub

    Private Sub Timer45_Tick(sender As Object, e As EventArgs) Handles Timer45.Tick
        Timer45.Stop()
        ft8()
    End Sub

    Private Sub Timer46_Tick(sender As Object, e As EventArgs) Handles Timer46.Tick
        Timer46.Stop()
        ft9()
    End Sub

    Private Sub Timer47_Tick(sender As Object, e As EventArgs) Handles Timer47.Tick
        Timer47.Stop()
        ft10()
    End Sub
#End Region

#Region "sauvegardes"
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Form177.ShowDialog()
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        ' Five zero lines overwrite fichierconfigbackup entirely, whatever schedule it held
        ' before.
        Dim sw As New StreamWriter(fichierconfigbackup)
        sw.WriteLine(0)
        sw.WriteLine(0)
        sw.WriteLine(0)
        sw.WriteLine(0)
        sw.WriteLine(0)
        sw.Close()
        Label37.Hide()
        Label38.Hide()
        Label40.Hide()
        Button26.Hide()
        Button31.Hide()
        Button25.Text = "Programmer une sauvegarde"
        MsgBox("La sauvegarde automatique a bien été désactivée", vbInformation)
    End Sub

    'sauvegarder maintenant
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Form182.ShowDialog()
    End Sub

    'restaurer
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' Restore, delete and export of backups all require a selection in ListBox5. Its items are
        ' bare file names that are rebuilt into paths as mesbacup & "\" & name.
        If ListBox5.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez une sauvegarde", vbExclamation)
            Exit Sub
        End If
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment restaurer la sauvegarde: " & ListBox5.SelectedItem & vbNewLine & "Les fichiers de lecteur média seront remplacer", MsgBoxStyle.YesNo)
        If g = vbYes Then
            Try
                ' Unlike exports, this restore runs on the UI thread. redémarrage runs only if
                ' restaurer finishes without throwing; otherwise the error message shows and files
                ' already extracted stay in place.
                restaurer(mesbacup & "\" & ListBox5.SelectedItem)
                redémarrage()
            Catch ex As Exception
                MsgBox("La sauvegarde n'a pas pu être restaurer", vbCritical)
            End Try
        End If
    End Sub

    'supprimer
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        If ListBox5.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez une sauvegarde", vbExclamation)
            Exit Sub
        End If
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment supprimer la sauvegarde: " & ListBox5.SelectedItem, MsgBoxStyle.YesNo)
        If g = vbYes Then
            ' The name is copied first because listersauvegardes clears ListBox5, which also drops
            ' SelectedItem, and the message below still needs it.
            Dim nom As String = ListBox5.SelectedItem
            IO.File.Delete(mesbacup & "\" & nom)
            listersauvegardes()
            MsgBox("La sauvegarde: " & nom & " a bien été supprimer", vbInformation)
        End If
    End Sub

    'exporter
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        If ListBox5.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez une sauvegarde", vbExclamation)
            Exit Sub
        End If
        If FolderBrowserDialog3.ShowDialog = DialogResult.OK Then
            ' The existence check gives a clear message, since File.Copy without overwrite would
            ' otherwise throw IOException.
            If IO.File.Exists(FolderBrowserDialog3.SelectedPath & "\" & ListBox5.SelectedItem) Then
                MsgBox("Le fichier exister déjà merci de sélectionnez un autre dossier", vbExclamation)
            Else
                IO.File.Copy(mesbacup & "\" & ListBox5.SelectedItem, FolderBrowserDialog3.SelectedPath & "\" & ListBox5.SelectedItem)
                MsgBox("La sauvegarde: " & ListBox5.SelectedItem & " a bien été exporter", vbInformation)
            End If
        End If
    End Sub

    'exportation dans dosentère de tout le lecteur ou des parties cochées
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ' dl is the busy flag shared by both workers. It is set to 1 just before RunWorkerAsync
        ' and cleared in each RunWorkerCompleted, so only one export or restore runs at a time.
        If dl = 1 Then
            MsgBox("Une exportation est en cours, merci de patienter", vbExclamation)
            Exit Sub
        End If
        partiesexport.Clear()
        ' "Tout le lecteur média" exports repertoireavis as a whole. Otherwise each checked box
        ' adds one path, and with none checked nothing starts.
        If ComboBox2.SelectedItem = "Tout le lecteur média" Then
            partiesexport.Add(repertoireavis)
        Else
            If CheckBox2.Checked Then partiesexport.Add(Favoris1)
            If CheckBox4.Checked Then partiesexport.Add(radio)
            If CheckBox5.Checked Then partiesexport.Add(marqueur)
            If CheckBox6.Checked Then partiesexport.Add(dosplaylist)
            If CheckBox14.Checked Then partiesexport.Add(historique)
            If CheckBox16.Checked Then partiesexport.Add(dostheme)
            If CheckBox17.Checked Then partiesexport.Add(film)
            If CheckBox18.Checked Then partiesexport.Add(dossérie)
            If CheckBox20.Checked Then partiesexport.Add(musique)
            If CheckBox21.Checked Then partiesexport.Add(discté)
            If CheckBox22.Checked Then partiesexport.Add(dosprofils)
            If CheckBox25.Checked Then partiesexport.Add(doscontroleparantal)
            If CheckBox26.Checked Then partiesexport.Add(dosparamètres)
            If partiesexport.Count = 0 Then
                MsgBox("Merci de sélectionnez ce que vous voulez exporter", vbExclamation)
                Exit Sub
            End If
        End If
        ' Date and time parts are not zero-padded: day 5, month 3 at 9:07 give "exportation du
        ' 5-3-<year> a 9h7.zip". dosentère is concatenated without a separator, so it must end
        ' with one.
        fichierexport = dosentère & "exportation du " & Today.Day & "-" & Today.Month & "-" & Today.Year & " a " & TimeOfDay.Hour & "h" & TimeOfDay.Minute & ".zip"
        ' Names change only once a minute, so a second export in the same minute is refused here,
        ' before dl is set.
        If IO.File.Exists(fichierexport) Then
            MsgBox("Une exportation a déjà été faite a cette heure, merci de patienter une minute", vbExclamation)
            Exit Sub
        End If
        dl = 1
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Only the single whole-tree case uses CreateFromDirectory, which puts the folder's
        ' contents at the archive root. Any other list is added entry by entry below.
        If partiesexport.Count = 1 And partiesexport(0) = repertoireavis Then
            ZipFile.CreateFromDirectory(repertoireavis, fichierexport)
        Else
            Using archive As ZipArchive = ZipFile.Open(fichierexport, ZipArchiveMode.Create)
                For Each partie As String In partiesexport
                    If IO.File.Exists(partie) Then
                        archive.CreateEntryFromFile(partie, partie.Substring(repertoireavis.Length))
                    ElseIf Directory.Exists(partie) Then
                        ' AllDirectories includes files from every subfolder. Empty folders get no
                        ' entry and so are not recreated by restaurer.
                        For Each fichier As String In Directory.GetFiles(partie, "*", SearchOption.AllDirectories)
                            archive.CreateEntryFromFile(fichier, fichier.Substring(repertoireavis.Length))
                        Next
                    End If
                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. dl is cleared and the list refreshed whether or not DoWork
    ''' threw, and any exception from DoWork arrives in e.Error instead of being raised.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        dl = 0
        listerexportations()
        If e.Error Is Nothing Then
            MsgBox("L'exportation est terminer", vbInformation)
        Else
            MsgBox("L'exportation n'a pas pu être faite", vbCritical)
        End If
    End Sub

    'restaurer l'exportation sélectionnée
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        If dl = 1 Then
            MsgBox("Une exportation est en cours, merci de patienter", vbExclamation)
            Exit Sub
        End If
        If ListBox6.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez une exportation", vbExclamation)
            Exit Sub
        End If
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment restaurer: " & ListBox6.SelectedItem & vbNewLine & "Les fichiers de lecteur média seront remplacer", MsgBoxStyle.YesNo)
        If g = vbYes Then
            ' ListBox6 items are bare names, so the path is rebuilt with dosentère just as
            ' Button32 built it.
            fichierrestauration = dosentère & ListBox6.SelectedItem
            dl = 1
            BackgroundWorker2.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' restaurer touches only files and no controls, which lets it run on the worker thread.
        restaurer(fichierrestauration)
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' On success, redémarrage ends the process, so clearing dl matters only when the restore
        ' failed.
        dl = 0
        If e.Error Is Nothing Then
            redémarrage()
        Else
            MsgBox("L'exportation n'a pas pu être restaurer", vbCritical)
        End If
    End Sub

    'supprimer l'exportation sélectionnée
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        If ListBox6.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez une exportation", vbExclamation)
            Exit Sub
        End If
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment supprimer: " & ListBox6.SelectedItem, MsgBoxStyle.YesNo)
        If g = vbYes Then
            ' As with backups, the name is saved before listerexportations clears ListBox6.
            Dim nom As String = ListBox6.SelectedItem
            IO.File.Delete(dosentère & nom)
            listerexportations()
            MsgBox(nom & " a bien été supprimer", vbInformation)
        End If
    End Sub

    'comme ZipFile.ExtractToDirectory dans repertoireavis, en remplaçant les fichiers qui existent déjà
    Sub restaurer(zip As String)
        ' racine and every target are normalized by GetFullPath before the prefix test. An entry
        ' such as "../x.txt" resolves above repertoireavis and is skipped without error.
        Dim racine As String = Path.GetFullPath(repertoireavis)
        Using archive As ZipArchive = ZipFile.OpenRead(zip)
            For Each entrée As ZipArchiveEntry In archive.Entries
                ' Plain concatenation requires repertoireavis to end with a separator, matching
                ' how Button32 stripped it from entry names.
                Dim cible As String = repertoireavis & entrée.FullName
                If Path.GetFullPath(cible).StartsWith(racine) Then
                    ' An empty Name marks a folder entry, so only the folder is created. For
                    ' files, the parent folder is created first because ExtractToFile does not
                    ' create it; True overwrites existing files.
                    If entrée.Name = "" Then
                        Directory.CreateDirectory(cible)
                    Else
                        Directory.CreateDirectory(Path.GetDirectoryName(cible))
                        entrée.ExtractToFile(cible, True)
                    End If
                End If
            Next
        End Using
    End Sub

    'les paramètres restaurés sont relus au démarrage: le lecteur redémarre comme pour changer de profil
    Sub redémarrage()
        MsgBox("La restauration est terminer" & vbNewLine & "Lecteur média va redémarrer", vbInformation)
        ' The tray icon is hidden before End so it does not remain in the notification area after
        ' the process stops.
        Form1.NotifyIcon1.Visible = False
        Dim myWriter14 As StreamWriter = New StreamWriter(lançer)
        myWriter14.WriteLine(0)
        myWriter14.Close()
        ' The End that follows stops the process at once, without FormClosing handlers. Everything
        ' that must persist, such as the lançer file, is written before this point.
        System.Diagnostics.Process.Start(Application.StartupPath & "\rememarage.exe")
        End
    End Sub

    Sub listersauvegardes()
        ' Only top-level file names of mesbacup are listed; callers rebuild full paths from these
        ' names.
        ListBox5.Items.Clear()
        For Each file2 As String In IO.Directory.GetFiles(mesbacup)
            Dim oinfo3 As New IO.FileInfo(file2)
            ListBox5.Items.Add(oinfo3.Name)
        Next
    End Sub

    Sub listerexportations()
        ListBox6.Items.Clear()
        ' Same for dosentère, whose files include the exports that Button32 names.
        For Each foldersserveurr As String In Directory.GetFiles(dosentère)
            Dim foldersserr As New IO.FileInfo(foldersserveurr)
            ListBox6.Items.Add(foldersserr.Name)
        Next
    End Sub
#End Region

#Region "profils"
    Private Sub Label42_Click(sender As Object, e As EventArgs) Handles Label42.Click
        ' Label42 and Enter in TextBox13 reuse Button34's handler, passing their own sender and
        ' event arguments.
        Button34_Click(sender, e)
    End Sub

    Private Sub TextBox13_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox13.KeyDown
        If e.KeyData = Keys.Enter Then
            Button34_Click(sender, e)
        End If
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        ' ShowDialog blocks until Form202 closes, so azerty is 1 only while this dialog is open.
        Form202.azerty = 1
        Form202.ShowDialog()
        Form202.azerty = 0
    End Sub
#End Region

#Region "contrôle parental"
    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        ' The presence of active.txt in doscontroleparantal chooses the dialog: Form24 with opt
        ' set to 1 when it exists, Form23 otherwise.
        If IO.File.Exists(doscontroleparantal & "active.txt") Then
            Form24.opt = 1
            Form24.ShowDialog()
        Else
            Form23.ShowDialog()
        End If
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        ' Button43 always opens Form24, with opt set to 0 before ShowDialog.
        Form24.opt = 0
        Form24.ShowDialog()
    End Sub
#End Region

End Class
