Imports System.Net
Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Threading
Imports System.Net.Mail
Imports System.Windows
Imports System.Security.AccessControl
Imports System.IO
Imports System.IO.Compression
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' My.Computer.Network.Ping throws rather than returning False when no network is reachable, so
    ''' the Catch shows the same offline message as the Else branch. The downloader dialog opens
    ''' only after a successful ping.
    ''' </summary>
    Private Sub YoutubeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles YoutubeToolStripMenuItem.Click
        Try
            If My.Computer.Network.Ping("www.google.com") Then
                YouTube_Downloader.ShowDialog()
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' deco forwards to deco2, which ends in deco3 and then decofini, so any caller of deco
    ''' (including deco789) runs the whole remote cleanup and then the local logout.
    ''' </summary>
    Public Sub deco()
        deco2()
    End Sub
    ''' <summary>
    ''' Removes this computer's entry from the account's remote "pc" folder, then finishes the
    ''' logout through deco3. The account name is the first line of compteco, so that file must
    ''' still hold the name here; decofini overwrites it later.
    ''' </summary>
    Public Sub deco2()
        ' passtemps.txt is removed first, before any network call, so it is gone even if every FTP
        ' request below fails.
        IO.File.Delete(compte & "\" & "passtemps.txt")
        Dim deco() As String = IO.File.ReadAllLines(compteco)
        ' Each remote deletion has its own empty Try, so a missing file or a refused request does
        ' not stop the next step or the logout that follows.
        Try
            Dim reqftp As FtpWebRequest
            reqftp = CType(Net.FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & deco(0) & "/pc/" & My.Computer.Name & "/info.txt"), FtpWebRequest)
            reqftp.Method = WebRequestMethods.Ftp.DeleteFile
            reqftp.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim ftpresp As FtpWebResponse = CType(reqftp.GetResponse, FtpWebResponse)
            ftpresp.Close()
        Catch ex As Exception
        End Try
        Try
            Dim reqftp As FtpWebRequest
            reqftp = CType(Net.FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & deco(0) & "/pc/" & My.Computer.Name & "/co.txt"), FtpWebRequest)
            reqftp.Method = WebRequestMethods.Ftp.DeleteFile
            reqftp.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim ftpresp As FtpWebResponse = CType(reqftp.GetResponse, FtpWebResponse)
            ftpresp.Close()
        Catch ex As Exception
        End Try
        Try
            Dim reqftp As FtpWebRequest
            reqftp = CType(Net.FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & deco(0) & "/pc/" & My.Computer.Name & "/index.php"), FtpWebRequest)
            reqftp.Method = WebRequestMethods.Ftp.DeleteFile
            reqftp.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim ftpresp As FtpWebResponse = CType(reqftp.GetResponse, FtpWebResponse)
            ftpresp.Close()
        Catch ex As Exception
        End Try
        ' The folder is removed last, after its three known files, because an FTP remove-directory
        ' request is refused while the folder still has contents. Any other file left in it makes
        ' this request fail silently.
        Try
            Dim reqftp As FtpWebRequest
            reqftp = CType(Net.FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & deco(0) & "/pc/" & My.Computer.Name & "/"), FtpWebRequest)
            reqftp.Method = WebRequestMethods.Ftp.RemoveDirectory
            reqftp.Credentials = New NetworkCredential("ftpuser", passftp)
            Dim ftpresp As FtpWebResponse = CType(reqftp.GetResponse, FtpWebResponse)
            ftpresp.Close()
        Catch ex As Exception
        End Try
        deco3()
    End Sub

    Public Sub deco3()
        decofini()
    End Sub
    ''' <summary>
    ''' Runs once after decofini starts it. It writes 0 to the lançer file, hides the tray icon so
    ''' no stale icon stays behind, starts the "rememarage" program and ends this process with End.
    ''' </summary>
    Private Sub Timer13_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer13.Tick
        Timer13.Stop()
        Dim empecher As New IO.StreamWriter(lançer)
        empecher.WriteLine(0)
        empecher.Close()
        NotifyIcon1.Visible = False
        Process.Start(Application.StartupPath & "\" & "rememarage")
        End
    End Sub
    ''' <summary>
    ''' Only checks the menu item when the player volume is exactly 1, on the player's 0–100 scale.
    ''' It never clears the check for any other value.
    ''' </summary>
    Public Sub volume1()
        If AxWindowsMediaPlayer1.settings.volume = 1 Then
            ToolStripMenuItem2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Deletes the locally cached account files. File.Delete does not throw when a file is absent,
    ''' so running this with some files already gone is harmless, but it throws if the folder in
    ''' compte does not exist.
    ''' </summary>
    Private Sub Timer14_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer14.Tick
        IO.File.Delete(compte & "infoco.txt")
        IO.File.Delete(compte & "mail.txt")
        IO.File.Delete(compte & "pass.txt")
        IO.File.Delete(compte & "pcinfo.txt")
        IO.File.Delete(compte & "setting.txt")
        IO.File.Delete(compte & "vérification.txt")
        IO.File.Delete(compte & "utilisateur.txt")
        IO.File.Delete(compte & My.Computer.Name & ".txt")
    End Sub
    ''' <summary>
    ''' Lists the account's remote "pc" folder and mirrors each entry as an empty local directory
    ''' under cozip. This lets a Directory.Exists check tell whether this computer's name is
    ''' registered. The mirror is then emptied, and the code continues with comtpedeco987 when the
    ''' name is found or with creatdos when it is not.
    ''' </summary>
    Public Sub comtpedeco789()
        Dim account() As String = IO.File.ReadAllLines(compteco)
        Dim Request As Net.FtpWebRequest
        Request = Net.FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & account(0) & "/pc/")
        Request.Credentials = New Net.NetworkCredential("ftpuser", passftp)
        Request.Method = Net.WebRequestMethods.Ftp.ListDirectory
        Dim reader As New IO.StreamReader(Request.GetResponse().GetResponseStream())
        Dim line As String = reader.ReadLine()
        While Not (line Is Nothing)
            ' Entries whose combined path would leave cozip, such as "..\x", are not mirrored.
            If EstDansDossier(cozip, line) Then
                Directory.CreateDirectory(cozip & line)
            End If
            line = reader.ReadLine()
        End While
        reader.Close()
        If IO.Directory.Exists(cozip & My.Computer.Name) Then
            Dim s As String
            ' FileInfo.Name yields the last path segment, e.g. "C:\z\PC1" gives "PC1".
            ' Directory.Delete without recursion works here because these directories were created
            ' empty.
            For Each s In System.IO.Directory.GetDirectories(cozip)
                Dim d As New System.IO.FileInfo(s)
                System.IO.Directory.Delete(cozip & d.Name)
            Next
            comtpedeco987()
        Else
            Dim s As String
            For Each s In System.IO.Directory.GetDirectories(cozip)
                Dim d As New System.IO.FileInfo(s)
                System.IO.Directory.Delete(cozip & d.Name)
            Next
            creatdos()
        End If
    End Sub
    ''' <summary>
    ''' Same mirroring as comtpedeco987, but one level deeper, in this computer's own remote folder.
    ''' Its file names, such as co.txt, become empty local directories so that deco45 can test for
    ''' them.
    ''' </summary>
    Public Sub comtpedeco987()
        Dim account() As String = IO.File.ReadAllLines(compteco)
        Dim Request As Net.FtpWebRequest
        Request = Net.FtpWebRequest.Create(ipserver & "/" & "Utilisateur" & "/" & account(0) & "/pc/" & My.Computer.Name & "/")
        Request.Credentials = New Net.NetworkCredential("ftpuser", passftp)
        Request.Method = Net.WebRequestMethods.Ftp.ListDirectory
        Dim reader As New IO.StreamReader(Request.GetResponse().GetResponseStream())
        Dim line As String = reader.ReadLine()
        While Not (line Is Nothing)
            If EstDansDossier(cozip, line) Then
                Directory.CreateDirectory(cozip & line)
            End If
            line = reader.ReadLine()
        End While
        reader.Close()
        deco45()
    End Sub
    ''' <summary>
    ''' Returns True when dossier &amp; nom, resolved against the full form of dossier, still lies
    ''' inside that folder. The comparison ignores case. Example: dossier "C:\z\" and nom "PC1"
    ''' resolve to "C:\z\PC1", which gives True; nom "..\y" resolves to "C:\y", which gives False.
    ''' An empty dossier is treated as the current directory.
    ''' </summary>
    Private Function EstDansDossier(ByVal dossier As String, ByVal nom As String) As Boolean
        Dim basePath As String = Path.GetFullPath(If(String.IsNullOrEmpty(dossier), ".", dossier))
        If Not basePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            basePath &= Path.DirectorySeparatorChar
        End If
        Dim cible As String = Path.GetFullPath(Path.Combine(basePath, dossier & nom))
        Return cible.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' The "co.txt" directory exists only if comtpedeco987 mirrored a co.txt entry from the remote
    ''' computer folder. Its presence leads to the full logout through deco789; otherwise the flow
    ''' continues to dlhistorique. The mirror is cleared in both branches so that the next check
    ''' starts empty.
    ''' </summary>
    Public Sub deco45()
        If IO.Directory.Exists(cozip & "co.txt") Then
            Dim s As String
            For Each s In System.IO.Directory.GetDirectories(cozip)
                Dim d As New System.IO.FileInfo(s)
                System.IO.Directory.Delete(cozip & d.Name)
            Next
            deco789()
        Else
            Dim s As String
            For Each s In System.IO.Directory.GetDirectories(cozip)
                Dim d As New System.IO.FileInfo(s)
                System.IO.Directory.Delete(cozip & d.Name)
            Next
            dlhistorique()
        End If
    End Sub
    ''' <summary>
    ''' Polls the account's remote co.zip. The timer is stopped first so that a slow download
    ''' finishes before the next attempt is scheduled. A failed download or an empty file restarts
    ''' the timer; a non-empty archive is unpacked into cozip, deleted and followed by the full
    ''' logout.
    ''' </summary>
    Private Sub Timer15_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer15.Tick
        Timer15.Stop()
        Dim vérifpctxt As String()
        vérifpctxt = IO.File.ReadAllLines(compteco)
        Try
            My.Computer.Network.DownloadFile(ipserver & "/utilisateur/" & vérifpctxt(0) & "/co.zip", compte & "/co.zip")
            Dim nfo1 As New System.IO.FileInfo(compte & "co.zip")
            ' CInt throws for archives over Integer.MaxValue bytes, and that case ends in the
            ' Catch, which retries.
            Dim size As Integer = CInt(nfo1.Length)
            If size = 0 Then
                IO.File.Delete(compte & "/co.zip")
                Timer15.Start()
            Else
                ZipFile.ExtractToDirectory(compte & "co.zip", cozip)
                IO.File.Delete(compte & "/co.zip")
                deco789()
            End If
        Catch ex As Exception
            Timer15.Start()
        End Try
    End Sub
    Public Sub deco789()
        deco()
    End Sub
    ''' <summary>
    ''' Shows the account name, then writes 0 into both compteco and comtpeco2 to mark the session
    ''' as closed. The name must be read before compteco is overwritten. The menu is disabled and
    ''' Timer13 is started, and that timer restarts the program.
    ''' </summary>
    Public Sub decofini()

        Dim msgtodc As String()
        msgtodc = IO.File.ReadAllLines(compteco)
        Dim msg As String = msgtodc(0)
        NotifyIcon1.BalloonTipTitle = "Déconnection"
        NotifyIcon1.BalloonTipText = "Vous avez été déconnecter du compte: " & msg
        NotifyIcon1.ShowBalloonTip(0)
        Dim wfile As System.IO.StreamWriter
        wfile = New System.IO.StreamWriter(compteco)
        wfile.WriteLine(0)
        wfile.Close()
        Dim ddeco789 As New IO.StreamWriter(comtpeco2)
        ddeco789.WriteLine(0)
        ddeco789.Close()
        Me.Enabled = True
        ' rdm is set to 1 just before the test, so the restart branch always runs.
        rdm = 1
        If rdm = 1 Then
            NotifyIcon1.BalloonTipTitle = "Déconnection"
            NotifyIcon1.BalloonTipText = "Le lecteur va redémarrer dans 30seconde"
            MenuStrip1.Enabled = False
            NotifyIcon1.ShowBalloonTip(0)
            Timer13.Start()
        End If

    End Sub

    ''' <summary>
    ''' Retries the upload of co.zip to the tcon account folder on every tick until it succeeds.
    ''' Only then is the local archive deleted and the logout performed.
    ''' </summary>
    Private Sub Timer16_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer16.Tick

        Timer16.Stop()
        Try
            My.Computer.Network.UploadFile(compte & "co.zip", ipserver & "/utilisateur/" & tcon & "/co.zip")
            IO.File.Delete(compte & "co.zip")
            decofini()
        Catch ex As Exception
            Timer16.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Runs once and checks connectivity and the server status file. It compares both values as
    ''' numbers: server(0) is the logged-in flag from comtpeco2, and server1 is the downloaded
    ''' status. A status of 0 marks the server as up (servertemps2 = 1) and checks the password when
    ''' logged in. A status of 1 announces the outage once, guarded by servertemps.
    ''' </summary>
    Private Sub Timer11_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer11.Tick
        Timer11.Stop()
        Dim réglage() As String
        réglage = IO.File.ReadAllLines(repertoire & "settings1.txt")
        DiffuserToolStripMenuItem.Enabled = False
        Try

            If My.Computer.Network.Ping("www.google.fr") Then
                Try

                    Dim server As String()
                    server = IO.File.ReadAllLines(comtpeco2)
                    Dim Client As New WebClient
                    Dim server1 As String = Client.DownloadString("http://files.example/app/server%20temps.txt")
                    ' These are string-to-number comparisons, so a non-numeric download throws and
                    ' reaches the inner Catch, which reports the server as unavailable.
                    If server(0) = 1 And server1 = 0 Then
                        servertemps2 = 1
                        verifipass()
                    ElseIf server(0) = 0 And server1 = 0 Then
                        servertemps2 = 1
                    ElseIf server1 = 1 And servertemps = 0 Then
                        DriveToolStripMenuItem.Visible = False
                        NotifyIcon1.BalloonTipTitle = "Serveur"
                        NotifyIcon1.BalloonTipText = "Le serveur de lecteur média est indisponible"
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                        NotifyIcon1.ShowBalloonTip(0)
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        servertemps = 1
                        servertemps2 = 0
                    End If
                Catch ex As Exception
                    DriveToolStripMenuItem.Visible = False
                    NotifyIcon1.BalloonTipTitle = "Serveur"
                    NotifyIcon1.BalloonTipText = "Le serveur de lecteur média est indisponible"
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    NotifyIcon1.ShowBalloonTip(0)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    servertemps = 1
                    servertemps2 = 0
                End Try
            End If
        Catch ex As Exception
            DriveToolStripMenuItem.Visible = False
            NotifyIcon1.BalloonTipTitle = "Compte"
            NotifyIcon1.BalloonTipText = "Vous n’êtes actuellement pas connecté à Internet"
            NotifyIcon1.ShowBalloonTip(0)
        End Try

        ' The third line of settings1.txt turns automatic update checks on when it is 1. This runs
        ' whatever the network outcome, because misajour does its own ping.
        If réglage(2) = 1 Then
            misajour()
        End If
    End Sub

    ''' <summary>
    ''' Counts down a lockout stored in temp.txt, one step per tick. Example: a stored 2 becomes 1;
    ''' then 1 shows the "1 minute" balloon and writes 0; on the next tick 0 clears
    ''' Form3.passeincor, deletes the file and stops Timer7 and this timer.
    ''' </summary>
    Private Sub Timer17_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer17.Tick
        Timer17.Stop()
        Dim timer As String()
        timer = IO.File.ReadAllLines(compte & "temp.txt")
        If timer(0) = 0 Then
            Form3.passeincor = 0
            IO.File.Delete(compte & "temp.txt")
            Timer7.Stop()
        ElseIf timer(0) = 1 Then
            NotifyIcon1.BalloonTipTitle = "Compte"
            NotifyIcon1.BalloonTipText = "Vous pourrez vous reconnecter dans 1 minute"
            NotifyIcon1.ShowBalloonTip(0)

            Dim mdp33 As New IO.StreamWriter(compte & "temp.txt")
            mdp33.WriteLine(timer(0) - 1)
            mdp33.Close()
            Timer17.Start()
        Else
            Dim mdp33 As New IO.StreamWriter(compte & "temp.txt")
            mdp33.WriteLine(timer(0) - 1)
            mdp33.Close()
            Timer17.Start()
        End If

    End Sub

    ''' <summary>
    ''' NotifyIcon1 shows many kinds of balloons, so the current title is used to tell them apart.
    ''' Only a "Marqueur" balloon opens Form3 on TabPage1.
    ''' </summary>
    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As EventArgs) Handles NotifyIcon1.BalloonTipClicked
        If NotifyIcon1.BalloonTipTitle = "Marqueur" Then
            Form3.ChromeTabcontrol1.SelectedTab = Form3.TabPage1
            Form3.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Runs the version check only when the ping succeeds. A failed ping, or any download error in
    ''' misajour2, is swallowed.
    ''' </summary>
    Public Sub misajour()
        Try
            If My.Computer.Network.Ping("www.google.fr") Then
                misajour2()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When the public version file differs from vr, an update is offered. When it matches and
    ''' canalmis is 1, the development version file is compared with vrdev instead. testdev2 = 1
    ''' starts the download at once through Form162 and NotifyIcon3; otherwise NotifyIcon2 only
    ''' announces the update and opens Form72 when clicked. The misdev flags are set only on the
    ''' development path.
    ''' </summary>
    Public Sub misajour2()
        Dim Client As New WebClient
        Dim versi As String = Client.DownloadString("http://files.example/app/ver.txt")
        If vr = versi Then

            If canalmis = 1 Then
                Dim Client1 As New WebClient
                Dim adv As String = Client1.DownloadString("http://files.example/app/verdev.txt")
                If vrdev = adv Then

                Else

                    If testdev2 = 1 Then
                        Form162.form162misdev = 1

                        NotifyIcon3.Visible = True
                        NotifyIcon3.BalloonTipTitle = "Mise à jour"
                        NotifyIcon3.BalloonTipText = "Début du téléchargement"
                        NotifyIcon3.ShowBalloonTip(0)
                        Form162.Show()
                    Else
                        Form72.form72misdev = 1
                        NotifyIcon2.Visible = True
                        NotifyIcon2.BalloonTipTitle = "Mise à jour"
                        NotifyIcon2.BalloonTipText = "Une mise à jour du lecteur est disponible"
                        NotifyIcon2.ShowBalloonTip(0)
                    End If


                End If
            End If
        Else
            If testdev2 = 1 Then
                NotifyIcon3.Visible = True
                NotifyIcon3.BalloonTipTitle = "Mise à jour"
                NotifyIcon3.BalloonTipText = "Début du téléchargement"
                NotifyIcon3.ShowBalloonTip(0)
                Form162.Show()
            Else

                NotifyIcon2.Visible = True
                NotifyIcon2.BalloonTipTitle = "Mise à jour"
                NotifyIcon2.BalloonTipText = "Une mise à jour du lecteur est disponible"
                NotifyIcon2.ShowBalloonTip(0)
            End If
        End If
    End Sub

    Private Sub NotifyIcon2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon2.MouseClick
        NotifyIcon2.Visible = False

        Form72.ShowDialog()
    End Sub

    Private Sub NotifyIcon2_BalloonTipClicked(ByVal sender As Object, ByVal e As EventArgs) Handles NotifyIcon2.BalloonTipClicked
        NotifyIcon2.Visible = False

        Form72.ShowDialog()
    End Sub

    ''' <summary>
    ''' Waits for connectivity, retrying on each tick, and then hands over to servertemps1. From
    ''' there, every branch restarts this timer, so status polling continues.
    ''' </summary>
    Private Sub Timer18_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer18.Tick
        Timer18.Stop()
        Try
            If My.Computer.Network.Ping("www.google.com") Then
                servertemps1()
            Else
                Timer18.Start()
            End If
        Catch ex As Exception
            Timer18.Start()
        End Try
    End Sub
    ''' <summary>
    ''' servertemps and servertemps2 act as latches so that each outage and each recovery is
    ''' announced once. servertemps = 1 means the outage was shown, and servertemps2 = 1 means
    ''' availability was shown. On recovery, Drive and Tchat stay visible and the password is
    ''' checked only when the first line of comtpeco2 is 1.
    ''' </summary>
    Public Sub servertemps1()
        Try



            Dim Client As New WebClient
            Dim server As String = Client.DownloadString("http://files.example/app/server%20temps.txt")

            If server = 1 And servertemps = 0 Then
                DriveToolStripMenuItem.Visible = False
                TchatEnLigneToolStripMenuItem.Visible = False
                NotifyIcon1.BalloonTipTitle = "Serveur"
                NotifyIcon1.BalloonTipText = "Le serveur de lecteur média est indisponible"
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                NotifyIcon1.ShowBalloonTip(0)
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                servertemps = 1
                servertemps2 = 0
                Timer18.Start()
            ElseIf server = 0 And servertemps2 = 0 Then
                DriveToolStripMenuItem.Visible = True
                TchatEnLigneToolStripMenuItem.Visible = True
                NotifyIcon1.BalloonTipTitle = "Serveur"
                NotifyIcon1.BalloonTipText = "Le serveur de lecteur média est de nouveaux disponible."
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.ShowBalloonTip(0)
                servertemps = 0
                servertemps2 = 1
                Dim server22() As String
                server22 = IO.File.ReadAllLines(comtpeco2)
                If server22(0) = 1 Then
                    DriveToolStripMenuItem.Visible = True
                    TchatEnLigneToolStripMenuItem.Visible = True
                    Timer18.Start()
                    verifipass()
                Else
                    DriveToolStripMenuItem.Visible = False
                    TchatEnLigneToolStripMenuItem.Visible = False
                    Timer18.Start()
                End If
            Else
                Timer18.Start()
            End If
        Catch ex As Exception
            If servertemps = 0 Then
                DriveToolStripMenuItem.Visible = False
                TchatEnLigneToolStripMenuItem.Visible = False
                NotifyIcon1.BalloonTipTitle = "Serveur"
                NotifyIcon1.BalloonTipText = "Le serveur de lecteur média est indisponible"
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                NotifyIcon1.ShowBalloonTip(0)
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                servertemps = 1
                servertemps2 = 0
            End If
            Timer18.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Hides the tray icon whether or not the user agrees. On Yes, it records the program folder in
    ''' appli.txt for the updater, writes 0 to both launch files, closes widgets.exe if its launch
    ''' flag is 1, and starts the updater before ending. If the updater cannot start, Timer22 is
    ''' started instead. On No, misdlok = 1 defers the install to shutdown.
    ''' </summary>
    Private Sub NotifyIcon3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon3.MouseClick
        Dim adv As MsgBoxResult = MsgBox("Voulez-vous installer la mise à jour maintenant ?", MsgBoxStyle.YesNo)
        NotifyIcon3.Visible = False
        If adv = MsgBoxResult.Yes Then
            Dim MyProcess As New StreamWriter(misajours & "appli.txt")
            MyProcess.WriteLine(My.Application.Info.DirectoryPath)
            MyProcess.Close()
            Dim mdp32 As New IO.StreamWriter(lançer)
            mdp32.WriteLine(0)
            mdp32.Close()
            NotifyIcon1.Visible = False
            Dim lance33() As String


            lance33 = IO.File.ReadAllLines(dosparamètres & "\widgets\lançer.txt")
            If lance33(0) = 1 Then
                Form72.killProcess("widgets.exe")
            Else

            End If
            Dim wid44 As New IO.StreamWriter(dosparamètres & "\widgets\lançer.txt")
            wid44.WriteLine(0)
            wid44.Close()
            Try
                ' End runs only if Process.Start did not throw; a launch error skips it and
                ' reaches the Catch.
                Process.Start(misajours & "lecteur média update.exe")
                End
            Catch ex As Exception
                Timer22.Start()
            End Try

        Else
            misdlok = 1
            MsgBox("la mis a jour sera installer lors de la fermeture du lecteur", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The player's executable path is written only after widgets.exe starts. If the launch throws,
    ''' the path file is left unchanged and the error is ignored.
    ''' </summary>
    Private Sub LançerLaWidgetsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LançerLaWidgetsToolStripMenuItem.Click
        Try
            Process.Start(Application.StartupPath & "\" & "widgets.exe")
            Dim emp30 As New IO.StreamWriter(dosparamètres & "\widgets\lecteur média.txt")
            emp30.WriteLine(Application.StartupPath & "\" & "lecteur média.exe")
            emp30.Close()
        Catch ex As Exception

        End Try
    End Sub

End Class
