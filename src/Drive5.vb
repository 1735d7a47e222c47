Imports System.ComponentModel
Imports System.IO.Compression
Imports System.Net
Imports System.Text
Public Class Drive5
    ''' <summary>
    ''' Sharing-in-progress flag: 1 from the moment a download starts until success or failure,
    ''' otherwise 0. Drive5_Closing reads it to refuse closing the window while a share is running.
    ''' </summary>
    Dim téléchargement As Integer = 0
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach to whichever WebClient is assigned.
    ''' Each attempt assigns a new instance, and this one carries the download from the owner's
    ''' drive.
    ''' </summary>
    Private WithEvents téléchargerfr As WebClient
    ''' <summary>
    ''' Second WebClient, used only for uploading the downloaded file into the recipient's folder.
    ''' </summary>
    Private WithEvents téléchargerfr2 As WebClient

    Private Sub Drive5_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The theme file needs at least one line. "2" gives a dark gray theme, "3" takes the ARGB
        ' components stored on Form1, and any other value keeps the designer colors.
        Dim ArrListe() As String = System.IO.File.ReadAllLines(variable.théme)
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


        ' An empty Drive.TextBox1 means the selected file sits at the root of the owner's folder.
        ' Otherwise its text is inserted as a subfolder, e.g. tcon "bob", TextBox1 "docs" and item
        ' "a.txt" give ipsite/Utilisateur/bob/Dirve/docs/a.txt. Either way the file is saved as
        ' variable.compte plus the item name.
        If Drive.TextBox1.Text = "" Then
            Try
                Form1.Timer6.Stop()
                téléchargerfr = New WebClient
                ' The returned Task is not awaited. Transfer results arrive through
                ' DownloadFileCompleted, so only exceptions raised while building the Uri or
                ' starting the call reach the Catch. These start Timer1 for one retry.
                téléchargerfr.DownloadFileTaskAsync(New Uri(variable.ipsite & "/" & "Utilisateur" & "/" & Drive.tcon & "/" & "Dirve" & "/" & Drive.ListBox1.SelectedItem), (variable.compte) & Drive.ListBox1.SelectedItem)
                téléchargement = 1
            Catch ex As Exception
                Timer1.Start()
            End Try
        Else
            Try
                Form1.Timer6.Stop()
                téléchargerfr = New WebClient
                téléchargerfr.DownloadFileTaskAsync(New Uri(variable.ipsite & "/" & "Utilisateur" & "/" & Drive.tcon & "/" & "Dirve" & "/" & Drive.TextBox1.Text & "/" & Drive.ListBox1.SelectedItem), (variable.compte) & Drive.ListBox1.SelectedItem)
                téléchargement = 1
            Catch ex As Exception
                Timer1.Start()
            End Try
        End If
    End Sub

    Private Sub téléchargerfr_DownloadFileCompleted(sender As Object, e As ComponentModel.AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted
        ' Any download error ends the share through partageéchoué, with no upload and no mail.
        If e.Error IsNot Nothing Then
            partageéchoué(e.Error.Message)
            Return
        End If
        Dim Info = New System.IO.FileInfo((variable.compte) & Drive.ListBox1.SelectedItem)
        Dim taille As Long = Info.Length
        ' An empty download is deleted and the state is reset silently. The window stays open with
        ' no upload attempted.
        If taille = 0 Then
            IO.File.Delete((variable.compte) & Drive.ListBox1.SelectedItem)
            téléchargement = 0
            Form1.Timer6.Start()
        Else
            ' Resets the shared progress controls so the upload reports from zero.
            ProgressBar1.Value = 0
            Label1.Text = "0%"

            ' RenameFile renames in place, so "a.txt" becomes "(bob) a.txt" in the same
            ' variable.compte folder. The upload below reads that renamed path and sends it to the
            ' driveattfile folder of the user picked in Drive2.ComboBox1.
            My.Computer.FileSystem.RenameFile((variable.compte) & Drive.ListBox1.SelectedItem, "(" & Drive.tcon & ")" & " " & Drive.ListBox1.SelectedItem)

            Try
                téléchargerfr2 = New WebClient
                téléchargerfr2.UploadFileTaskAsync(variable.ipserver & "/Utilisateur/" & Drive2.ComboBox1.SelectedItem & "/driveattfile/(" & Drive.tcon & ")" & " " & Drive.ListBox1.SelectedItem, variable.compte + "(" & Drive.tcon & ")" & " " & Drive.ListBox1.SelectedItem)
            Catch ex As Exception
                Timer2.Start()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Drives the progress bar and labels during the download. Byte counts are formatted by
    ''' func_RoundTaille.
    ''' </summary>
    Private Sub téléchargerfr_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged

        Dim DLSize As String = func_RoundTaille(e.BytesReceived)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToReceive)

        Label9.Text = DLSize & " / " & FileSize

        Text = "Téléchargement: " & Drive.ListBox1.SelectedItem & " " & DLSize & " / " & FileSize
        ProgressBar1.Value = e.ProgressPercentage
        Label1.Text = e.ProgressPercentage & "%"

    End Sub
    Private Sub téléchargerfr2_UploadProgressChanged(sender As Object, e As UploadProgressChangedEventArgs) Handles téléchargerfr2.UploadProgressChanged

        Dim DLSize As String = func_RoundTaille(e.BytesSent)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToSend)

        Label9.Text = DLSize & " / " & FileSize

        ' The percentage is computed from bytes sent over total to send, e.g. 512 of 2048 gives
        ' 25, then truncated to an Integer for the bar.
        Dim Pourcentage As Double = CDbl(e.BytesSent) / CDbl(e.TotalBytesToSend) * 100
        ProgressBar1.Value = CInt(Pourcentage)

        Text = "Transférer a: " & Drive2.ComboBox1.SelectedItem & " " & Label1.Text & " " & DLSize & " / " & FileSize
        Label1.Text = ProgressBar1.Value & "%"
    End Sub

    Private Sub téléchargerfr2_UploadFileCompleted(sender As Object, e As UploadFileCompletedEventArgs) Handles téléchargerfr2.UploadFileCompleted
        If e.Error IsNot Nothing Then
            partageéchoué(e.Error.Message)
            Return
        End If
        ' The renamed local copy is removed once uploaded. The recipient's mail.txt is then
        ' fetched synchronously to a temporary file that mail() consumes.
        IO.File.Delete(variable.compte + "(" & Drive.tcon & ")" & " " & Drive.ListBox1.SelectedItem)
        My.Computer.Network.DownloadFile(variable.ipserver & "/Utilisateur/" & Drive2.ComboBox1.SelectedItem & "/mail.txt", variable.compte + "mailtemps.txt")

        mail()
    End Sub
    Sub mail()
        ' mail() decrypts the recipient's address, emails the notice, then cleans up and closes
        ' both windows. A failure while sending leaves the window open through partageéchoué.
        Dim fichier As String = (variable.compte) + "mailtemps.txt"
        Dim ArrListe() As String = System.IO.File.ReadAllLines(fichier)

        ' The temporary file is deleted right after reading, before decryption, so no copy remains
        ' whatever happens next.
        IO.File.Delete((variable.compte) & "mailtemps.txt")


        ' The first line is Base64 DES ciphertext, decrypted with key and IV both set to the same
        ' UTF-8 bytes. DES requires those bytes to be 8 long; the plaintext is the recipient's
        ' email address.
        Dim DecodeFByte() As Byte = Convert.FromBase64String(ArrListe(0))
        Dim Resultat() As Byte = Encoding.UTF8.GetBytes("CHANGEME")
        Dim monDes As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim Cryptor As System.Security.Cryptography.ICryptoTransform
        monDes.Key = Resultat
        monDes.IV = Resultat
        Cryptor = monDes.CreateDecryptor
        Dim Source() As Byte = Cryptor.TransformFinalBlock(DecodeFByte, 0, DecodeFByte.Length)
        Dim Final As String = Encoding.UTF8.GetString(Source)
        '///////////////////////////////////////////////////////////////////
        Dim Email As New Mail.MailMessage
        Dim smtp As New Mail.SmtpClient("mail48.lwspanel.com")



        Dim adresse As String = Final
        Dim message As String = "L’utilisateur: " & Drive.tcon & " vous a partager le fichier: " & Drive.ListBox1.SelectedItem & ControlChars.CrLf & ControlChars.CrLf &
            "Ceci est unn message automatique merci de ne pas répondre."
        Email.From = New System.Net.Mail.MailAddress("noreply@partage.example")
        Email.To.Add(adresse)
        Email.Subject = "Partage de fichier Lecteur média de: " & Drive.tcon
        Email.Body = message
        ' Port 587 with EnableSsl uses STARTTLS. The password comes from My.Settings.passpartage.
        smtp.Port = "587"
        smtp.Credentials = New System.Net.NetworkCredential("noreply@partage.example", My.Settings.passpartage)
        smtp.EnableSsl = True
        Try
            smtp.Send(Email)
        Catch ex As Exception
            partageéchoué(ex.Message)
            Return
        End Try
        ' The flag is cleared before closing so Drive5_Closing lets Me.Close() through.
        téléchargement = 0

        ' Removes every file at the top level of variable.cozip; subfolders are not searched.
        For Each foundFile As String In IO.Directory.GetFiles(variable.cozip)
            Dim fichier_info As New IO.FileInfo(foundFile)
            IO.File.Delete(foundFile)
        Next
        Form1.NotifyIcon1.BalloonTipTitle = "Partage"
        Form1.NotifyIcon1.BalloonTipText = "Le fichier " & Drive.ListBox1.SelectedItem & " a bien été transférer a: " & Drive2.ComboBox1.SelectedItem
        Form1.NotifyIcon1.ShowBalloonTip(0)
        Form1.Timer6.Start()
        MsgBox("Le fichier " & Drive.ListBox1.SelectedItem & " a bien été transférer a: " & Drive2.ComboBox1.SelectedItem, vbInformation)
        ' Resets Drive2 for the next share before closing it and this form.
        Drive2.ComboBox1.Items.Clear()
        Drive2.Button1.Text = "Transférer a: "
        Drive2.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' One-shot retry of the download start. The timer stops itself first, so a second failure is
    ''' reported instead of looping.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        If Drive.TextBox1.Text = "" Then
            Try
                Form1.Timer6.Stop()
                téléchargerfr = New WebClient
                téléchargerfr.DownloadFileTaskAsync(New Uri(variable.ipsite & "/" & "Utilisateur" & "/" & Drive.tcon & "/" & "Dirve" & "/" & Drive.ListBox1.SelectedItem), (variable.compte) & Drive.ListBox1.SelectedItem)
                téléchargement = 1
            Catch ex As Exception
                partageéchoué(ex.Message)
            End Try
        Else
            Try
                Form1.Timer6.Stop()
                téléchargerfr = New WebClient
                téléchargerfr.DownloadFileTaskAsync(New Uri(variable.ipsite & "/" & "Utilisateur" & "/" & Drive.tcon & "/" & "Dirve" & "/" & Drive.TextBox1.Text & "/" & Drive.ListBox1.SelectedItem), (variable.compte) & Drive.ListBox1.SelectedItem)
                téléchargement = 1
            Catch ex As Exception
                partageéchoué(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' One-shot retry of the upload start, using the same paths as the first attempt.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Try
            téléchargerfr2 = New WebClient
            téléchargerfr2.UploadFileTaskAsync(variable.ipserver & "/Utilisateur/" & Drive2.ComboBox1.SelectedItem & "/driveattfile/(" & Drive.tcon & ")" & " " & Drive.ListBox1.SelectedItem, variable.compte + "(" & Drive.tcon & ")" & " " & Drive.ListBox1.SelectedItem)
        Catch ex As Exception
            partageéchoué(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Common failure path: clears the flag so the window can close, restarts Form1.Timer6 (stopped
    ''' when the share began) and shows the error.
    ''' </summary>
    Private Sub partageéchoué(message As String)
        téléchargement = 0
        Form1.Timer6.Start()
        MsgBox(message, MsgBoxStyle.Critical)
    End Sub

    Private Sub Drive5_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled while a share is running. It succeeds again once success, failure
        ' or an empty download clears the flag.
        If téléchargement = 1 Then
            MsgBox("Le partage du fichier: " & Drive.ListBox1.SelectedItem & "est en cours merci de patienter", MsgBoxStyle.Exclamation)
            e.Cancel = True
        Else

        End If
    End Sub
End Class
