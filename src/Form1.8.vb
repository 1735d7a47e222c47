#Disable Warning BC42016 ' Conversion de 'System.Guid' en 'String'.
#Disable Warning BC42016 ' Conversion de 'decimal' en 'Integer'.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.Net
Imports System.Threading
Imports GoogleCast
Imports WMPLib
Imports System.Security.AccessControl

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs scheduled zip backups from a config file, checks a server status file before opening
    ''' the series or chat windows, and verifies the stored account password against the server
    ''' copy. It also fetches user settings and history, uploads machine info over FTP, and launches
    ''' the updater. Most network steps follow one pattern: a public method tries once, and on
    ''' failure starts a timer whose Tick handler stops it, repeats the work and restarts itself on
    ''' another failure, so retries go on every interval until one succeeds. Timer19 polls the
    ''' backup schedule and starts BackgroundWorker1, whose completion handler restarts Timer19. The
    ''' fields tree and BCstart carry balloon state and a backup-running flag that blocks profile
    ''' switching.
    ''' </summary>
    Private Sub Timer19_Tick(sender As Object, e As EventArgs) Handles Timer19.Tick
        ' Stopping first keeps ticks from piling up while the config is read or the worker runs;
        ' the timer is restarted by each non-starting branch or by the completion handler, and
        ' when lines(0) is neither 1 nor 2 it is left stopped.
        Timer19.Stop()
        Dim lines As String() = System.IO.File.ReadAllLines(fichierconfigbackup)
        If lines(0) = 1 Then
            If TimeOfDay.Hour = lines(1) And TimeOfDay.Minute = lines(2) Then
                ' The name holds unpadded day-month-year and hour-minute, e.g. day 5, month 3,
                ' hour 9, minute 7 gives "5-3-<year> a 9h7"; if it already exists, this minute's
                ' backup has run, so the worker is not started twice in the same matching minute.
                If System.IO.File.Exists(mesbacup + "\lecteur média backup du " + Today.Day.ToString + "-" + Today.Month.ToString + "-" + Today.Year.ToString + " a " + TimeOfDay.Hour.ToString + "h" + TimeOfDay.Minute.ToString + ".zip") Then
                    Timer19.Start()
                Else
                    BackgroundWorker1.RunWorkerAsync()
                End If
            Else
                ' Resetting tree outside the scheduled minute lets the next run show its balloons
                ' again; inside the matching minute tree keeps the value the last run left.
                tree = 0
                Timer19.Start()
            End If
        ElseIf lines(0) = 2 Then
            ' Mode 2 adds a day-of-month test against lines(3), so it fires only once per month at
            ' the set time.
            If Today.Day = lines(3) And TimeOfDay.Hour = lines(1) And TimeOfDay.Minute = lines(2) Then
                If System.IO.File.Exists(mesbacup + "\lecteur média backup du " + Today.Day.ToString + "-" + Today.Month.ToString + "-" + Today.Year.ToString + " a " + TimeOfDay.Hour.ToString + "h" + TimeOfDay.Minute.ToString + ".zip") Then
                    Timer19.Start()
                Else
                    BackgroundWorker1.RunWorkerAsync()
                End If
            Else
                tree = 0
                Timer19.Start()
            End If

        Else

        End If
    End Sub

    ''' <summary>
    ''' Balloon mode in lines(4): 1 shows only the start balloon, 2 only the end balloon, 3 both;
    ''' tree goes 0 to 1 or 0 to 2 here so the completion handler knows which start balloon already
    ''' appeared.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim lines As String() = System.IO.File.ReadAllLines(fichierconfigbackup)
        If lines(4) = 1 And tree = 0 Then

            ' BCstart is only set here when a start balloon is shown (modes 1 and 3) and is
            ' cleared in the completion handler.
            BCstart = 1
            NotifyIcon1.BalloonTipTitle = "Sauvegarde"
            NotifyIcon1.BalloonTipText = "Démarrage de la Sauvegarde"
            NotifyIcon1.ShowBalloonTip(1)
            tree = 1
        ElseIf lines(4) = 3 And tree = 0 Then
            BCstart = 1
            NotifyIcon1.BalloonTipTitle = "Sauvegarde"
            NotifyIcon1.BalloonTipText = "Démarrage de la Sauvegarde"
            NotifyIcon1.ShowBalloonTip(1)
            tree = 2
        Else

        End If
        ' Zips the whole repertoireavis folder into mesbacup under the same name Timer19 checks;
        ' the clock is read again here, and any exception (CreateFromDirectory throws if the file
        ' exists) ends DoWork and reaches the completion handler as e.Error.
        System.IO.Compression.ZipFile.CreateFromDirectory(repertoireavis, mesbacup + "\lecteur média backup du " + Today.Day.ToString + "-" + Today.Month.ToString + "-" + Today.Year.ToString + " a " + TimeOfDay.Hour.ToString + "h" + TimeOfDay.Minute.ToString + ".zip")
        ' Reached only after the zip succeeded; overwrites lastedbackup with a flag 1 then day,
        ' month, year, hour and minute, one per line.
        Dim myWriter As StreamWriter = New StreamWriter(lastedbackup)
        myWriter.WriteLine(1)
        myWriter.WriteLine(Today.Day)
        myWriter.WriteLine(Today.Month)
        myWriter.WriteLine(Today.Year)
        myWriter.WriteLine(TimeOfDay.Hour)
        myWriter.WriteLine(TimeOfDay.Minute)
        myWriter.Close()
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes, success or not; on error it shows the failure balloon and
    ''' resumes polling without changing tree.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        BCstart = 0
        If e.Error IsNot Nothing Then
            NotifyIcon1.BalloonTipTitle = "Sauvegarde"
            NotifyIcon1.BalloonTipText = "Échec de la Sauvegarde"
            NotifyIcon1.ShowBalloonTip(1)
            Timer19.Start()
            Exit Sub
        End If
        Dim lines As String() = System.IO.File.ReadAllLines(fichierconfigbackup)
        ' Mode 2 with tree 0 shows the end balloon and sets tree 1; mode 3 needs tree 2 from
        ' DoWork and moves it to 3; tree stays nonzero until Timer19 sees a non-matching minute.
        If lines(4) = 2 And tree = 0 Then
            NotifyIcon1.BalloonTipTitle = "Sauvegarde"
            NotifyIcon1.BalloonTipText = "Sauvegarde terminer"
            NotifyIcon1.ShowBalloonTip(1)
            tree = 1
        ElseIf lines(4) = 3 And tree = 2 Then
            NotifyIcon1.BalloonTipTitle = "Sauvegarde"
            NotifyIcon1.BalloonTipText = "Sauvegarde terminer"
            NotifyIcon1.ShowBalloonTip(1)
            tree = 3
        Else

        End If
        Timer19.Start()
    End Sub

    ''' <summary>
    ''' A ping failing returns False and shows the no-Internet message, while an exception from the
    ''' ping, the download or the comparison goes to the Catch, which offers the offline series
    ''' window just like a status of 1.
    ''' </summary>
    Private Sub SériesStreamingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SériesStreamingToolStripMenuItem.Click
        Try
            Dim temps As String

            If My.Computer.Network.Ping("www.google.com") Then

                Dim temps2 As New WebClient

                temps = temps2.DownloadString("http://status.example/player/server%20temps.txt")

                ' The downloaded text is compared to the number 1; a body that is not numeric
                ' throws on conversion and ends up in the Catch below.
                If temps = 1 Then
                    MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
                    Dim reponse As MsgBoxResult = MsgBox("Voulez - vous ouvrir les séries hors connexion ?", MsgBoxStyle.YesNo)

                    If reponse = MsgBoxResult.Yes Then
                        Form181.ShowDialog()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If

                séries.ShowDialog()

            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
            Dim reponse As MsgBoxResult = MsgBox("Voulez-vous ouvrir les séries hors connexion ?", MsgBoxStyle.YesNo)

            If reponse = MsgBoxResult.Yes Then
                Form181.ShowDialog()
                Exit Sub
            Else
                Exit Sub
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Two independent steps keyed on the account name from the first line of compteco: if
    ''' admin.txt downloads, the admin menus appear, and any failure silently leaves them as they
    ''' were; then the password check runs.
    ''' </summary>
    Public Sub verifipass()
        Dim lines As String() = System.IO.File.ReadAllLines(compteco)
        Dim box As String
        box = lines(0)

        Try
            Dim declara2 As New WebClient
            Dim res As String
            res = declara2.DownloadString(ipsite & "/utilisateur/" & box & "/admin.txt")
            ModifierUnFilmToolStripMenuItem.Visible = True
            AjouterUnFilmToolStripMenuItem.Visible = True
            AjoutterUnSériessaisonToolStripMenuItem.Visible = True
            OutiAdministrationToolStripMenuItem.Visible = True

        Catch ex As Exception

        End Try

        Try

            ' The server's pass.txt is saved into cozip and its first line compared with the first
            ' line of the local passtemps.txt: equal calls comtpedeco789, different calls deco2,
            ' and the temporary copy is deleted in both cases.
            My.Computer.Network.DownloadFile(ipsite & "/utilisateur/" & box & "/pass.txt", cozip & "/pass.txt")
            Dim lines1 As String() = System.IO.File.ReadAllLines(cozip & "\pass.txt")
            Dim lines12 As String() = System.IO.File.ReadAllLines(compte & "\passtemps.txt")
            If lines1(0) = lines12(0) Then
                System.IO.File.Delete(cozip & "\pass.txt")
                comtpedeco789()
            Else
                System.IO.File.Delete(cozip & "\pass.txt")
                deco2()
            End If

        Catch ex As Exception
            ' Any download or read failure hands off to Timer10, which repeats only the password
            ' check, not the admin check.
            Timer10.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Retry for the password check in verifipass; it restarts itself until the download and
    ''' comparison succeed.
    ''' </summary>
    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        Timer10.Stop()
        Dim lines As String() = System.IO.File.ReadAllLines(compteco)
        Dim box As String
        box = lines(0)
        Try

            My.Computer.Network.DownloadFile(ipsite & "/utilisateur/" & box & "/pass.txt", cozip & "/pass.txt")
            Dim lines1 As String() = System.IO.File.ReadAllLines(cozip & "\pass.txt")
            Dim lines12 As String() = System.IO.File.ReadAllLines(compte & "\passtemps.txt")
            If lines1(0) = lines12(0) Then
                System.IO.File.Delete(cozip & "\pass.txt")
                comtpedeco789()
            Else
                System.IO.File.Delete(cozip & "\pass.txt")
                deco2()
            End If

        Catch ex As Exception
            Timer10.Start()
        End Try

    End Sub

    ''' <summary>
    ''' If no current media is reachable and reading its name throws, the title falls back to
    ''' lecteurnom alone.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_CurrentItemChange(sender As Object, e As AxWMPLib._WMPOCXEvents_CurrentItemChangeEvent) Handles AxWindowsMediaPlayer1.CurrentItemChange
        Dim VideoTitle As String
        Try
            VideoTitle = AxWindowsMediaPlayer1.currentMedia.name
            Text = lecteurnom + ": " + VideoTitle
        Catch ex As Exception
            Text = lecteurnom
        End Try

    End Sub

    Private Sub GunaAdvenceButton1_Click(sender As Object, e As EventArgs) Handles GunaAdvenceButton1.Click
        AxWindowsMediaPlayer1.Ctlcontrols.next()
    End Sub

    Private Sub GunaAdvenceButton2_Click(sender As Object, e As EventArgs) Handles GunaAdvenceButton2.Click
        AxWindowsMediaPlayer1.Ctlcontrols.previous()
    End Sub

    ''' <summary>
    ''' Unlike the series menu, the chat opens modeless with Show, so it can stay open beside the
    ''' main form, which the profile switch checks for; the inner Catch covers the status download,
    ''' the outer one an exception from the ping.
    ''' </summary>
    Private Sub TchatEnLigneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TchatEnLigneToolStripMenuItem.Click
        Try
            Dim temps As String
            If My.Computer.Network.Ping("google.com") Then

                Try
                    Dim temps2 As New WebClient
                    temps = temps2.DownloadString("http://status.example/player/server%20temps.txt")
                    If temps = 1 Then
                        MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    tchat.Show()
                Catch ex As Exception
                    MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Switching profile is refused while a backup runs (BCstart), while an update downloads
    ''' (misdlno) or while the chat is visible.
    ''' </summary>
    Private Sub ChangerDeProfilsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangerDeProfilsToolStripMenuItem.Click

        If BCstart = 1 Then
            MsgBox("Une sauvegarde est en cours merci de patienter...", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If misdlno = 1 Then
            MsgBox("Une mise à jour est en cours de téléchargement" & vbCrLf & "merci de patienter", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If tchat.Visible Then
            MsgBox("Merci de fermer le tchat", MsgBoxStyle.Exclamation)
            tchat.WindowState = FormWindowState.Normal
            ' Setting TopMost to True then False brings the chat in front once without keeping it
            ' above other windows.
            tchat.TopMost = True
            tchat.TopMost = False
            Exit Sub
        End If

        ' The tray icon is hidden because End ends the process at once; 0 is written to the lançer
        ' file before rememarage.exe is started.
        NotifyIcon1.Visible = False
        Dim myWriter14 As StreamWriter = New StreamWriter(lançer)
        myWriter14.WriteLine(0)
        myWriter14.Close()
        System.Diagnostics.Process.Start(Application.StartupPath & "\rememarage.exe")
        End
    End Sub

    Public Sub dlhistorique()
        Dim lines8 As String() = System.IO.File.ReadAllLines(compteco)

        Try

            ' The account's setting.txt is saved into cozip; any failure, including one raised
            ' inside dlhistorique2 or dlhistorique3, starts the Timer8 retry.
            My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & lines8(0) & "/setting.txt", cozip & "setting.txt")
            dlhistorique2()
        Catch ex As Exception
            Timer8.Start()
        End Try

    End Sub
    ''' <summary>
    ''' The second line of setting.txt decides: 1 means the history is fetched; the file is deleted
    ''' either way, and a file with fewer than two lines throws back to the caller's Catch.
    ''' </summary>
    Public Sub dlhistorique2()

        Dim ksss As String()
        ksss = System.IO.File.ReadAllLines(cozip & "setting.txt")
        If ksss(1) = 1 Then
            System.IO.File.Delete(cozip & "setting.txt")
            dlhistorique3()
        Else
            System.IO.File.Delete(cozip & "setting.txt")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Retry for dlhistorique; it repeats the settings download and the check until they succeed.
    ''' </summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Timer8.Stop()
        Dim lines8 As String() = System.IO.File.ReadAllLines(compteco)
        Try
            My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & lines8(0) & "/setting.txt", cozip & "setting.txt")
            dlhistorique2()
        Catch ex As Exception
            Timer8.Start()
        End Try
    End Sub
    Public Sub dlhistorique3()

        ' The local history is removed before the server copy replaces it; if the download fails,
        ' Timer12 retries only the download and does not delete again.
        System.IO.File.Delete(historique)
        Try
            Dim lines21 As String
            lines21 = System.IO.File.ReadAllLines(compteco)(0)
            My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & lines21 & "/historique.txt", historique)

        Catch ex As Exception
            Timer12.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Retry for the history download; restarts itself on each failure.
    ''' </summary>
    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick
        Timer12.Stop()
        Try
            Dim lines21 As String
            lines21 = System.IO.File.ReadAllLines(compteco)(0)
            My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & lines21 & "/historique.txt", historique)

        Catch ex As Exception
            Timer12.Start()
        End Try
    End Sub

    Private Sub AxWindowsMediaPlayer1_MediaError(sender As Object, e As AxWMPLib._WMPOCXEvents_MediaErrorEvent) Handles AxWindowsMediaPlayer1.MediaError
        MsgBox("Le media que vous voulez ouvrir n'est pas compatible avec Lecteur média" & vr2, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub AxWindowsMediaPlayer1_ErrorEvent(sender As Object, e As EventArgs) Handles AxWindowsMediaPlayer1.ErrorEvent
        MsgBox("Une erreur est survenue", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Writes index.php, which echoes a not-found message, and info.txt with the machine name and
    ''' OS name into cozip, then creates an FTP folder named after the machine under the account's
    ''' pc folder; on success creatdos2 uploads the cozip files, and on failure Timer20 retries the
    ''' folder creation with the files already written.
    ''' </summary>
    Public Sub creatdos()
        Dim lines16 As String() = System.IO.File.ReadAllLines(compteco)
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
            Dim ftpRequest As FtpWebRequest = FtpWebRequest.Create(ipserver & "/Utilisateur/" & lines16(0) & "/pc/" & My.Computer.Name)

            Dim ftpStream As Stream = Nothing

            ftpRequest.Credentials = New Net.NetworkCredential("ftpuser", passftp)

            ftpRequest.Method = WebRequestMethods.Ftp.MakeDirectory

            Dim ftpResponse As FtpWebResponse = ftpRequest.GetResponse
            ftpStream = ftpResponse.GetResponseStream()
            ftpStream.Close()
            ftpResponse.Close()
            creatdos2()
        Catch ex As Exception
            Timer20.Start()
            Exit Sub
        End Try

    End Sub
    Public Sub creatdos2()
        Dim lines19 As String() = System.IO.File.ReadAllLines(compteco)
        Try
            ' Every file in cozip is uploaded, not just the two written by creatdos; cozip &
            ' f.Name must name the same file, which holds when cozip ends with a separator.
            For Each File As String In System.IO.Directory.GetFiles(cozip)
                Dim f As New System.IO.FileInfo(File)
                My.Computer.Network.UploadFile(cozip & f.Name, ipserver & "/utilisateur/" & lines19(0) & "/pc/" & My.Computer.Name & "/" & f.Name)
            Next

            ' Deletion runs only after every upload succeeded, so a failure leaves all files in
            ' place for Timer21 to upload again from the start.
            For Each File As String In System.IO.Directory.GetFiles(cozip)
                Dim f As New System.IO.FileInfo(File)
                System.IO.File.Delete(cozip & f.Name)
            Next

        Catch ex As Exception
            Timer21.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Retry for the folder creation in creatdos; on success it moves on to the upload.
    ''' </summary>
    Private Sub Timer20_Tick(sender As Object, e As EventArgs) Handles Timer20.Tick
        Timer20.Stop()
        Dim lines16 As String() = System.IO.File.ReadAllLines(compteco)
        Try
            Dim ftpRequest As FtpWebRequest = FtpWebRequest.Create(ipserver & "/Utilisateur/" & lines16(0) & "/pc/" & My.Computer.Name)

            Dim ftpStream As Stream = Nothing

            ftpRequest.Credentials = New Net.NetworkCredential("ftpuser", passftp)

            ftpRequest.Method = WebRequestMethods.Ftp.MakeDirectory

            Dim ftpResponse As FtpWebResponse = ftpRequest.GetResponse
            ftpStream = ftpResponse.GetResponseStream()
            ftpStream.Close()
            ftpResponse.Close()
            creatdos2()
        Catch ex As Exception
            Timer20.Start()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Retry for creatdos2; uploads and then deletes all files in cozip, restarting itself on
    ''' failure.
    ''' </summary>
    Private Sub Timer21_Tick(sender As Object, e As EventArgs) Handles Timer21.Tick
        Timer21.Stop()
        Dim lines20 As String() = System.IO.File.ReadAllLines(compteco)
        Try
            For Each File As String In System.IO.Directory.GetFiles(cozip)
                Dim f As New System.IO.FileInfo(File)
                My.Computer.Network.UploadFile(cozip & f.Name, ipserver & "/utilisateur/" & lines20(0) & "/pc/" & My.Computer.Name & "/" & f.Name)
            Next

            For Each File As String In System.IO.Directory.GetFiles(cozip)
                Dim f As New System.IO.FileInfo(File)
                System.IO.File.Delete(cozip & f.Name)
            Next

        Catch ex As Exception
            Timer21.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Launches the updater from misajours and ends this process; if starting it throws, the timer
    ''' restarts and tries again on the next tick.
    ''' </summary>
    Private Sub Timer22_Tick(sender As Object, e As EventArgs) Handles Timer22.Tick
        Timer22.Stop()
        Try
            Process.Start(misajours & "lecteur média update.exe")
            End
        Catch ex As Exception
            Timer22.Start()
        End Try

    End Sub
End Class
#Enable Warning BC42016 ' Conversion de 'Guid' en 'String'.
#Enable Warning BC42016 ' Conversion de 'décimale' en 'entier'.
