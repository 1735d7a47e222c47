Imports System.IO
Imports System.Net
Imports System.Net.Mail

Partial Public Class tchat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First step of removing the friend delami: an FTP RMD deletes the folder named after the
    ''' current user inside delami's friends list, then the chain continues with delamis10. If the
    ''' server replies that the folder is unavailable, the message is shown and the chain still
    ''' moves on. Any other error restarts this timer, so the same step is retried on the next tick.
    ''' </summary>
    Private Sub Timer39_Tick(sender As Object, e As EventArgs) Handles Timer39.Tick
        ' The timer is stopped first, and only the generic Catch starts it again. That makes it a
        ' retry loop that ends once the step succeeds, not a steady poll.
        Timer39.Stop()
        Try
            Dim reguestsupc2 As FtpWebRequest = WebRequest.Create(ipserver & "utilisateur/" & delami & "/amis/mes amis/" & utilisateurnom & "/")
            reguestsupc2.Method = "RMD"
            reguestsupc2.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim reponse56 As FtpWebResponse = CType(reguestsupc2.GetResponse(), FtpWebResponse)
            reponse56.Close()

            delamis10()
        Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso CType(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
            ex.Response.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            delamis10()
        Catch ex As Exception
            Timer39.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Second step: deletes code.txt from the current user's own folder for delami, then goes on to
    ''' delamis11. Any failure, including a missing file, hands the work to Timer40 instead of
    ''' raising.
    ''' </summary>
    Public Sub delamis10()
        Try
            Dim reguestsupc4 As FtpWebRequest = WebRequest.Create(ipserver & "utilisateur/" & utilisateurnom & "/amis/mes amis/" & delami & "/code.txt")
            reguestsupc4.Method = "DELE"
            reguestsupc4.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim reponse58 As FtpWebResponse = CType(reguestsupc4.GetResponse(), FtpWebResponse)
            reponse58.Close()
            delamis11()
        Catch ex As Exception
            Timer40.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Retry of the delamis10 deletion. Here a file-unavailable reply counts as done and moves on
    ''' to delamis11, so a code.txt that is already gone does not keep this timer looping. Other
    ''' errors reschedule the timer.
    ''' </summary>
    Private Sub Timer40_Tick(sender As Object, e As EventArgs) Handles Timer40.Tick
        Timer40.Stop()
        Try
            Dim reguestsupc4 As FtpWebRequest = WebRequest.Create(ipserver & "utilisateur/" & utilisateurnom & "/amis/mes amis/" & delami & "/code.txt")
            reguestsupc4.Method = "DELE"
            reguestsupc4.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim reponse58 As FtpWebResponse = CType(reguestsupc4.GetResponse(), FtpWebResponse)
            reponse58.Close()
            delamis11()
        Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso CType(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
            ex.Response.Close()
            delamis11()
        Catch ex As Exception
            Timer40.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Third step: removes the current user's folder for delami with RMD. It follows the code.txt
    ''' deletion because FTP servers commonly refuse RMD on a directory that is not empty. Failures
    ''' pass to Timer41.
    ''' </summary>
    Public Sub delamis11()
        Try
            Dim reguestsupc2 As FtpWebRequest = WebRequest.Create(ipserver & "utilisateur/" & utilisateurnom & "/amis/mes amis/" & delami & "/")
            reguestsupc2.Method = "RMD"
            reguestsupc2.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim reponse56 As FtpWebResponse = CType(reguestsupc2.GetResponse(), FtpWebResponse)
            reponse56.Close()

            delamis12()
        Catch ex As Exception
            Timer41.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Retry of delamis11. A file-unavailable reply is taken to mean the folder is already gone,
    ''' and the chain advances to delamis12.
    ''' </summary>
    Private Sub Timer41_Tick(sender As Object, e As EventArgs) Handles Timer41.Tick
        Timer41.Stop()
        Try
            Dim reguestsupc2 As FtpWebRequest = WebRequest.Create(ipserver & "utilisateur/" & utilisateurnom & "/amis/mes amis/" & delami & "/")
            reguestsupc2.Method = "RMD"
            reguestsupc2.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim reponse56 As FtpWebResponse = CType(reguestsupc2.GetResponse(), FtpWebResponse)
            reponse56.Close()

            delamis12()
        Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso CType(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
            ex.Response.Close()
            delamis12()
        Catch ex As Exception
            Timer41.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Fourth step: emails delcoderecup to the contact address over SMTP on port 587 with SSL,
    ''' using the stored password. The Using block disposes the message and client before delamis13
    ''' runs. Failures go to Timer42.
    ''' </summary>
    Public Sub delamis12()
        Try
            Using mymail As New System.Net.Mail.MailMessage, mailsmtp As New System.Net.Mail.SmtpClient("mail48.lwspanel.com")
                Dim monmessage As String = "nouvelle conversaton a supprimer: " & delcoderecup
                mymail.From = New System.Net.Mail.MailAddress("noreply@chat-app.example") ' envoyeur 
                mymail.To.Add("contact@chat-app.example")                              ' destinataire
                mymail.Subject = "conversaton a supprimer"                            ' objet du mEssage
                mymail.Body = monmessage                                              ' Corps du message
                mailsmtp.Port = "587"
                mailsmtp.Credentials = New System.Net.NetworkCredential("noreply@chat-app.example", My.Settings.passtchat)
                mailsmtp.EnableSsl = True
                mailsmtp.Send(mymail)
            End Using
            delamis13()
        Catch ex As Exception
            Timer42.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Last step: clears delcoderecup, which both mail steps read, tells the user with two message
    ''' boxes, then calls ftp().
    ''' </summary>
    Public Sub delamis13()
        delcoderecup = ""
        MsgBox("L’utilisateur: " & delami & " n'est plus votre ami", MsgBoxStyle.Information)
        MsgBox("Vos message von être supprimer", MsgBoxStyle.Information)
        ftp()
    End Sub

    ''' <summary>
    ''' Retry of the mail step. An SmtpException is shown and the chain still finishes through
    ''' delamis13, so a rejected mail does not stall the removal. Only other exceptions reschedule
    ''' the timer.
    ''' </summary>
    Private Sub Timer42_Tick(sender As Object, e As EventArgs) Handles Timer42.Tick
        Timer42.Stop()
        Try
            Using mymail As New System.Net.Mail.MailMessage, mailsmtp As New System.Net.Mail.SmtpClient("mail48.lwspanel.com")
                Dim monmessage As String = "nouvelle conversaton a supprimer: " & delcoderecup
                mymail.From = New System.Net.Mail.MailAddress("noreply@chat-app.example") ' envoyeur 
                mymail.To.Add("contact@chat-app.example")                              ' destinataire
                mymail.Subject = "conversaton a supprimer"                             ' objet du mEssage
                mymail.Body = monmessage                                               ' Corps du message
                mailsmtp.Port = "587"
                mailsmtp.Credentials = New System.Net.NetworkCredential("noreply@chat-app.example", My.Settings.passtchat)
                mailsmtp.EnableSsl = True
                mailsmtp.Send(mymail)
            End Using
            delamis13()
        Catch ex As SmtpException
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            delamis13()
        Catch ex As Exception
            Timer42.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Polls the selection in ListBox1. When nothing is selected (Nothing compares equal to an
    ''' empty string in Visual Basic), PictureBox1 and TextBox2 are disabled and the fields and
    ''' Label5 are emptied. Otherwise both controls are enabled again. The restart at the end keeps
    ''' this repeating.
    ''' </summary>
    Private Sub Timer43_Tick(sender As Object, e As EventArgs) Handles Timer43.Tick
        Timer43.Stop()
        If ListBox1.SelectedItem = "" Then
            PictureBox1.Enabled = False
            TextBox2.Clear()
            TextBox2.Enabled = False
            TextBox1.Clear()
            TextBox3.Clear()
            Label5.Text = ""
        Else
            PictureBox1.Enabled = True
            TextBox2.Enabled = True
        End If

        Timer43.Start()
    End Sub

    Private Sub Timer44_Tick(sender As Object, e As EventArgs) Handles Timer44.Tick
        Timer44.Stop()
        ftp()
        ' The first tick that finds any requests while start is 0 shows the balloon, records the
        ' count in amislist and sets start, so this branch fires once.
        If ListBox3.Items.Count > 0 And start = 0 Then
            Form1.NotifyIcon1.BalloonTipTitle = "Tchat en ligne"
            Form1.NotifyIcon1.BalloonTipText = "Vous avez: " & ListBox3.Items.Count & " nouvelle demande d'amis"  ' définir le message
            Form1.NotifyIcon1.ShowBalloonTip(1)         ' afficher la notification
            start = 1
            amislist = ListBox3.Items.Count
        Else
            ' After that, only a rise above the recorded count notifies: with 2 recorded and 3
            ' now, a balloon is shown and 3 is stored. A drop leaves amislist unchanged, so the
            ' count must pass the earlier peak before another balloon appears.
            If ListBox3.Items.Count > amislist Then
                Form1.NotifyIcon1.BalloonTipTitle = "Tchat en ligne"
                Form1.NotifyIcon1.BalloonTipText = "Vous avez: " & ListBox3.Items.Count & " nouvelle demande d'amis"  ' définir le message
                Form1.NotifyIcon1.ShowBalloonTip(1)         ' afficher la notification
                amislist = ListBox3.Items.Count
            End If
        End If

        Timer44.Start()
    End Sub
End Class
