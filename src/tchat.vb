' Sets up the chat window and syncs the signed-in user's friend data with an FTP server. It first
' colors every visible control from the theme file, then reads the user name from the account
' file. It then lists that user's folder on the server and copies each entry name into the local
' cozip folder as a directory. If an amis entry exists, it calls ftp(), shows a balloon when
' friend requests in ListBox3 have grown, and starts Timer44. Otherwise addamis creates the remote
' folder and then calls addamis2. The fields start and amislist carry the notification state
' between passes, and a failed remote call starts Timer1 or Timer2.
Imports System.IO
Imports System.Net
Partial Public Class tchat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer controls. WithEvents lets Handles clauses bind their events. Load themes every one
    ''' of these controls except the timers.
    ''' </summary>
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    ''' <summary>
    ''' ListBox3's item count is read after ftp() returns and is treated as the number of pending
    ''' friend requests, both for the balloon text and for the comparison with amislist.
    ''' </summary>
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents Timer39 As Timer
    Friend WithEvents Timer40 As Timer
    Friend WithEvents Timer41 As Timer
    Friend WithEvents Timer42 As Timer
    Friend WithEvents Timer43 As Timer
    Friend WithEvents Timer44 As Timer

    ''' <summary>
    ''' Filled in Load from the first line of the compteco file and placed directly into every FTP
    ''' path that this class builds.
    ''' </summary>
    Public utilisateurnom As String
    ''' <summary>
    ''' Stays 0 until the first friend-request balloon has been shown. After that, only a rise above
    ''' amislist triggers another one.
    ''' </summary>
    Dim start As Integer
    ''' <summary>
    ''' ListBox3 count at the last balloon. A later pass notifies only when the count goes above
    ''' this value.
    ''' </summary>
    Private amislist As Integer

    Private Sub tchat_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is set before any file or network access, so it stays set even if a later step
        ' throws.
        opentchat = 1
        Dim line3() As String = IO.File.ReadAllLines(théme)
        ' The first line of the theme file is converted and compared as a number. 2 selects the
        ' fixed dark gray with white text, 3 selects the colors held by Form1, and any other value
        ' keeps the designer colors. An empty or non-numeric file throws here, outside the Try.
        If line3(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            TabPage1.BackColor = Color.FromArgb(64, 64, 64)
            TabPage2.BackColor = Color.FromArgb(64, 64, 64)
            TabPage3.BackColor = Color.FromArgb(64, 64, 64)
            TabPage4.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox2.BackColor = Color.FromArgb(64, 64, 64)
            TextBox3.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)

            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox2.BackColor = Color.FromArgb(64, 64, 64)
            ListBox3.BackColor = Color.FromArgb(64, 64, 64)
            ListBox4.BackColor = Color.FromArgb(64, 64, 64)

            Label1.BackColor = Color.FromArgb(64, 64, 64)
            Label2.BackColor = Color.FromArgb(64, 64, 64)
            Label3.BackColor = Color.FromArgb(64, 64, 64)
            Label4.BackColor = Color.FromArgb(64, 64, 64)
            Label5.BackColor = Color.FromArgb(64, 64, 64)
            Label5.BackColor = Color.FromArgb(64, 64, 64)
            Label6.BackColor = Color.FromArgb(64, 64, 64)


            MenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem1.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem2.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem3.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem4.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem5.BackColor = Color.FromArgb(64, 64, 64)

            MenuStrip1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            Label6.ForeColor = Color.White
            TextBox1.ForeColor = Color.White
            TextBox2.ForeColor = Color.White
            TextBox3.ForeColor = Color.White

            ListBox1.ForeColor = Color.White
            ListBox2.ForeColor = Color.White
            ListBox3.ForeColor = Color.White
            ListBox4.ForeColor = Color.White

            ToolStripMenuItem1.ForeColor = Color.White
            ToolStripMenuItem2.ForeColor = Color.White
            ToolStripMenuItem3.ForeColor = Color.White
            ToolStripMenuItem4.ForeColor = Color.White
            ToolStripMenuItem5.ForeColor = Color.White

            ToolTip1.BackColor = Color.FromArgb(64, 64, 64)
            ToolTip1.ForeColor = Color.White
        ElseIf line3(0) = 3 Then

            ' Color.FromArgb takes alpha first, and each Form1 component must be between 0 and
            ' 255, otherwise an ArgumentException stops Load.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)


            TabPage1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            TabPage4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)


            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' Foreground colors come from Form1's separate theme text color, so custom themes
            ' control contrast independently of the background.
            MenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolTip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolTip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        ' The first line of the account file is the user name. This read also happens outside the
        ' Try, so a missing or empty file escapes Load.
        Dim line2() As String = IO.File.ReadAllLines(compteco)
        utilisateurnom = line2(0)
        Try
            ' The trailing slash makes ListDirectory return the folder's contents. The user name
            ' is inserted as is, so any characters in it become part of the remote path.
            Dim ftpRequest As FtpWebRequest = WebRequest.Create(ipserver & "/utilisateur/" & utilisateurnom & "/")
            ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)
            ftpRequest.Method = WebRequestMethods.Ftp.ListDirectory
            ' GetResponse throws if the folder is missing or the server cannot be reached. The
            ' Catch below then starts Timer1.
            Dim streamReader As New StreamReader(ftpRequest.GetResponse().GetResponseStream())
            Dim line As String = streamReader.ReadLine()
            Do Until line Is Nothing
                ' Only names that resolve inside cozip are created. For example, with cozip C:\z\,
                ' the entry a becomes C:\z\a and is created, while ..\x resolves to C:\x and is
                ' skipped.
                If EstDansDossier(cozip, line) Then
                    Directory.CreateDirectory(cozip & line)
                End If
                line = streamReader.ReadLine()
            Loop
            streamReader.Close()
            ' The local amis directory is the test for whether the remote folder holds an amis
            ' entry, because the loop above has just copied the remote names locally.
            If Directory.Exists(cozip & "amis") Then
                ' The copied directories are removed right after the check, so they serve only as
                ' existence markers. Directory.Delete is non-recursive here, so a subdirectory
                ' with contents throws and the Catch starts Timer1.
                For Each foldertchat As String In Directory.GetDirectories(cozip)
                    Dim foldertchatinfo As New IO.DirectoryInfo(foldertchat)
                    Directory.Delete(cozip & foldertchatinfo.Name)
                Next
                ftp()
                ' Worked case: a first pass with 2 requests shows a balloon reading 2 and sets
                ' amislist to 2. A later pass with 3 goes to the ElseIf and shows a balloon
                ' reading 3. If the count then drops to 1, nothing is shown and amislist stays 3.
                If ListBox3.Items.Count > 0 And start = 0 Then

                    ' The balloon goes through Form1's tray icon, not this form.
                    Form1.NotifyIcon1.BalloonTipTitle = "Tchat en ligne"
                    Form1.NotifyIcon1.BalloonTipText = "Vous avez: " & ListBox3.Items.Count & " Nouvelle demande d'amis"
                    Form1.NotifyIcon1.ShowBalloonTip(1)
                    start = 1
                    amislist = ListBox3.Items.Count

                ElseIf ListBox3.Items.Count > amislist Then
                    Form1.NotifyIcon1.BalloonTipTitle = "Tchat en ligne"
                    Form1.NotifyIcon1.BalloonTipText = "Vous avez: " & ListBox3.Items.Count & " Nouvelle demande d'amis"
                    Form1.NotifyIcon1.ShowBalloonTip(1)
                    amislist = ListBox3.Items.Count
                End If
                'actualise les listes et les demandes d'amis
                Timer44.Start()
            Else
                ' Without an amis entry, the markers are cleared in the same way and the remote
                ' folder is created before anything is listed.
                For Each foldertchat As String In Directory.GetDirectories(cozip)
                    Dim foldertchatinfo As New IO.DirectoryInfo(foldertchat)
                    Directory.Delete(cozip & foldertchatinfo.Name)
                Next
                addamis()
            End If
        Catch ex As Exception
            ' Any exception inside the Try, from the listing, the local directory work or ftp(),
            ' ends the pass here and starts Timer1.
            Timer1.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Both paths go through Path.GetFullPath, so .. segments and relative forms are resolved
    ''' before the case-insensitive prefix test. An empty baseDir falls back to the current
    ''' directory. Invalid path characters make GetFullPath throw, which Load's Catch handles.
    ''' </summary>
    Private Function EstDansDossier(baseDir As String, nom As String) As Boolean
        Dim racine As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseDir), "." & Path.DirectorySeparatorChar, baseDir))
        ' The name is appended by plain concatenation, the same way Load builds the directory it
        ' creates, so the check tests exactly that path.
        Dim cible As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseDir), "." & Path.DirectorySeparatorChar, baseDir) & nom)
        Return cible.StartsWith(racine, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' Creates the amis folder under the user's remote folder, then moves on to addamis2. If the
    ''' server refuses the folder or cannot be reached, Timer2 starts and addamis2 is not called.
    ''' </summary>
    Sub addamis()
        Try
            Dim requestDir As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis"), FtpWebRequest)
            Dim ftpStream As Stream = Nothing
            requestDir.Credentials = New NetworkCredential("ftpuser", passftp)
            requestDir.Method = WebRequestMethods.Ftp.MakeDirectory
            ' The MakeDirectory command is sent when GetResponse is called. An error reply from
            ' the server raises an exception here.
            Dim response As FtpWebResponse = DirectCast(requestDir.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ' The stream and the response are closed before addamis2 runs, so this request's
            ' connection is released before the next request is made.
            ftpStream.Close()
            response.Close()
            ' Reached only after the server confirmed the folder was created.
            addamis2()
        Catch ex As Exception
            Timer2.Start()
        End Try

    End Sub

End Class
