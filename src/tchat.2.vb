Imports System.ComponentModel
Imports System.Net
Imports System.IO
Partial Public Class tchat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Timers 19 to 30 act as retry loops: each handler stops its own timer, tries one network
    ''' step, and restarts the same timer from the Catch, so a failing step is repeated at the timer
    ''' interval until it succeeds.
    ''' </summary>
    Friend WithEvents Timer19 As Timer
    Friend WithEvents Timer20 As Timer
    Friend WithEvents Timer21 As Timer
    Friend WithEvents Timer22 As Timer
    Friend WithEvents Timer23 As Timer
    Friend WithEvents Timer24 As Timer
    Friend WithEvents Timer25 As Timer
    Friend WithEvents Timer26 As Timer
    Friend WithEvents Timer27 As Timer
    Friend WithEvents Timer28 As Timer
    Friend WithEvents Timer29 As Timer
    Friend WithEvents Timer30 As Timer

    ''' <summary>
    ''' Holds the first line of the shared code.txt for the selected friend, which names the folder
    ''' under "message/" where the conversation, its history file and both typing flags live.
    ''' </summary>
    Dim coderecup As String
    ''' <summary>
    ''' Uploads the local code.txt into the selected user's "mes amis/&lt;current user&gt;" folder,
    ''' so both users end up pointing at the same conversation code. It then moves on to the mirror
    ''' upload; on failure Timer23 repeats this exact upload and continues the chain from there.
    ''' </summary>
    Public Sub addmessage12()
        Try
            My.Computer.Network.UploadFile(cozip + "code.txt", ipserver & "/utilisateur/" & ListBox3.SelectedItem & "/amis/mes amis/" & utilisateurnom & "/code.txt")
            addmessage13()
        Catch ex As Exception
            Timer23.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of addmessage12 into the current user's own "mes amis/&lt;selected user&gt;" folder;
    ''' success continues to addmessage14, failure hands over to Timer24.
    ''' </summary>
    Public Sub addmessage13()
        Try
            My.Computer.Network.UploadFile(cozip + "code.txt", ipserver & "/utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox3.SelectedItem & "/code.txt")
            addmessage14()
        Catch ex As Exception
            Timer24.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Final step of the friend-adding chain, reached only after both uploads succeed, which is why
    ''' the local code.txt is deleted only here and not in the earlier steps. It then records the
    ''' current item count of ListBox3 in amislist.
    ''' </summary>
    Public Sub addmessage14()
        System.IO.File.Delete(cozip + "code.txt")
        Label5.Text = ""
        MsgBox(ListBox3.SelectedItem & " est maintenant vôtre amis", MsgBoxStyle.Information)
        Call ftp()
        amislist = ListBox3.Items.Count
    End Sub

    ''' <summary>
    ''' Stopping first keeps the timer from ticking again while the blocking FTP call runs. RMD
    ''' removes the directory named after the current user from the selected user's pending-request
    ''' folder before addmessage9 runs.
    ''' </summary>
    Private Sub Timer19_Tick(sender As Object, e As EventArgs) Handles Timer19.Tick
        Timer19.Stop()
        Dim requestFTPServer As FtpWebRequest
        Try
            requestFTPServer = Net.WebRequest.Create(ipserver & "/Utilisateur/" & ListBox3.SelectedItem & "/amis/demandes d'amis en attentes/" & utilisateurnom & "/")
            requestFTPServer.Method = "RMD"
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            response.Close()
            addmessage9()
        Catch ex As Exception
            Timer19.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected user's entry from the current user's own "demandes d'amis" folder, then
    ''' continues with addmessage10; any exception reschedules the same removal.
    ''' </summary>
    Private Sub Timer20_Tick(sender As Object, e As EventArgs) Handles Timer20.Tick
        Timer20.Stop()
        Dim requestFTPServer As FtpWebRequest
        Try
            requestFTPServer = Net.WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis/demandes d'amis/" & ListBox3.SelectedItem & "/")
            requestFTPServer.Method = "RMD"
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            addmessage10()
        Catch ex As Exception
            Timer20.Start()
        End Try
    End Sub

    ''' <summary>
    ''' MKD creates the "mes amis/&lt;current user&gt;" directory in the selected user's tree, which
    ''' must exist before code.txt can be uploaded into it.
    ''' </summary>
    Private Sub Timer21_Tick(sender As Object, e As EventArgs) Handles Timer21.Tick
        Timer21.Stop()
        Dim requestFTPServer As FtpWebRequest
        Try
            requestFTPServer = Net.WebRequest.Create(ipserver & "/utilisateur/" & ListBox3.SelectedItem & "/amis/mes amis/" & utilisateurnom)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addmessage11()
        Catch ex As Exception
            Timer21.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the matching directory in the current user's tree, then starts the upload sequence
    ''' addmessage12 → addmessage13 → addmessage14.
    ''' </summary>
    Private Sub Timer22_Tick(sender As Object, e As EventArgs) Handles Timer22.Tick
        Timer22.Stop()
        Dim requestFTPServer As FtpWebRequest
        Try
            requestFTPServer = Net.WebRequest.Create(ipserver & "/utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox3.SelectedItem)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addmessage12()
        Catch ex As Exception
            Timer22.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Same upload as addmessage12, so a retry resumes the chain at the step that failed instead of
    ''' restarting it.
    ''' </summary>
    Private Sub Timer23_Tick(sender As Object, e As EventArgs) Handles Timer23.Tick
        Timer23.Stop()
        Try
            My.Computer.Network.UploadFile(cozip + "code.txt", ipserver & "/utilisateur/" & ListBox3.SelectedItem & "/amis/mes amis/" & utilisateurnom & "/code.txt")
            addmessage13()
        Catch ex As Exception
            Timer23.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Same upload as addmessage13; success finishes the chain through addmessage14.
    ''' </summary>
    Private Sub Timer24_Tick(sender As Object, e As EventArgs) Handles Timer24.Tick
        Timer24.Stop()
        Try
            My.Computer.Network.UploadFile(cozip + "code.txt", ipserver & "/utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox3.SelectedItem & "/code.txt")
            addmessage14()
        Catch ex As Exception
            Timer24.Start()
        End Try
    End Sub

    Private Sub ListBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedValueChanged
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionnez une discussion", MsgBoxStyle.Exclamation)
        Else
            Call recupcode()
        End If
    End Sub
    ''' <summary>
    ''' Reads the conversation code through ipsite, while every write in this class goes through
    ''' ipserver. If code.txt is empty, ReadAllLines returns an empty array, codetxt(0) throws, and
    ''' Timer25 keeps retrying until a line is present.
    ''' </summary>
    Public Sub recupcode()
        Try
            My.Computer.Network.DownloadFile(ipsite & "/utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox1.SelectedItem & "/code.txt", cozip + "code.txt")
            Dim codetxt As String() = System.IO.File.ReadAllLines(cozip + "code.txt")
            coderecup = codetxt(0).ToString
            IO.File.Delete(cozip + "code.txt")
            Call recupcode2()
        Catch ex As Exception
            Timer25.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Repeats recupcode exactly, so polling only starts once coderecup has a value.
    ''' </summary>
    Private Sub Timer25_Tick(sender As Object, e As EventArgs) Handles Timer25.Tick
        Timer25.Stop()
        Try
            My.Computer.Network.DownloadFile(ipsite & "/utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox1.SelectedItem & "/code.txt", cozip + "code.txt")
            Dim codetxt As String() = System.IO.File.ReadAllLines(cozip + "code.txt")
            coderecup = codetxt(0).ToString
            IO.File.Delete(cozip + "code.txt")
            Call recupcode2()
        Catch ex As Exception
            Timer25.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Starts the two polling loops, both built on coderecup; they must not run before it is set,
    ''' or their URLs point to the wrong folder.
    ''' </summary>
    Public Sub recupcode2()
        Timer26.Start()
        Timer27.Start()
    End Sub
    ''' <summary>
    ''' Each tick downloads the whole message.txt and replaces TextBox1 with it, so a history reset
    ''' by either user shows on the next tick. The loop ends only when no discussion is selected,
    ''' because that branch does not restart the timer.
    ''' </summary>
    Private Sub Timer26_Tick(sender As Object, e As EventArgs) Handles Timer26.Tick
        Timer26.Stop()
        If ListBox1.SelectedItem = "" Then
        Else
            Try
                Label5.Text = coderecup
                Dim page As New WebClient
                Dim message As String = page.DownloadString(ipsite & "message/" & coderecup & "/message.txt")
                TextBox1.Text = message.ToString
                Timer26.Start()
            Catch ex As Exception
                Timer26.Start()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads the friend's typing flag, which the friend's own client writes as 0 or 1. Comparing
    ''' the downloaded string with 1 converts it to a number; content that does not convert throws,
    ''' and the Catch treats it like a network failure and just reschedules.
    ''' </summary>
    Private Sub Timer27_Tick(sender As Object, e As EventArgs) Handles Timer27.Tick
        Timer27.Stop()
        Try
            Dim onwriting As New WebClient
            Dim write As String = onwriting.DownloadString(ipsite & "message/" & coderecup & "/" & ListBox1.SelectedItem & "/" & ListBox1.SelectedItem & ".txt")
            If write = 1 Then
                Label6.Text = ListBox1.SelectedItem & " est en train d'écrire..."
            Else
                Label6.Text = ""
            End If
            Timer27.Start()
        Catch ex As Exception
            Timer27.Start()
        End Try
    End Sub


    ''' <summary>
    ''' Publishes the current user's typing flag: 0 when the draft is empty or a single space, 1
    ''' otherwise. The temporary file is deleted only after a successful upload, so Timer28 can
    ''' resend the same file.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)
        If ListBox1.SelectedItem = "" Then
        ElseIf TextBox2.Text = "" Or TextBox2.Text = " " Then
            Dim fichier As System.IO.StreamWriter
            fichier = New System.IO.StreamWriter(cozip + utilisateurnom + ".txt")
            fichier.WriteLine(0)
            fichier.Close()
            Try
                My.Computer.Network.UploadFile(cozip + utilisateurnom + ".txt", ipserver & "message/" & coderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt")
                File.Delete(cozip + utilisateurnom + ".txt")
            Catch ex As Exception
                Timer28.Start()
            End Try
        Else
            Dim fichier As System.IO.StreamWriter
            fichier = New System.IO.StreamWriter(cozip + utilisateurnom + ".txt")
            fichier.WriteLine(1)
            fichier.Close()
            Try
                My.Computer.Network.UploadFile(cozip + utilisateurnom + ".txt", ipserver & "message/" & coderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt")
                File.Delete(cozip + utilisateurnom + ".txt")
            Catch ex As Exception
                Timer28.Start()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resends whatever flag file was last written; a later keystroke may already have overwritten
    ''' it with a newer value.
    ''' </summary>
    Private Sub Timer28_Tick(sender As Object, e As EventArgs) Handles Timer28.Tick
        Timer28.Stop()
        Try
            My.Computer.Network.UploadFile(cozip + utilisateurnom + ".txt", ipserver & "message/" & coderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt")
            File.Delete(cozip + utilisateurnom + ".txt")
        Catch ex As Exception
            Timer28.Start()
        End Try
    End Sub

    ''' <summary>
    ''' TextBox3 is cleared first so only the new line is sent. Example: user "Ana" typing "salut"
    ''' sends a line break followed by "Ana: salut". The FTP APPE method adds it to the end of the
    ''' shared message.txt, and the leading break keeps it apart from the previous message. On
    ''' failure, the local file and the draft are kept for Timer29.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If TextBox2.Text = "" Then
            TextBox3.Clear()
            MsgBox("Vous ne pouvez pas rien envoyer", MsgBoxStyle.Exclamation)
        Else
            TextBox3.Clear()
            TextBox3.AppendText(vbNewLine)
            TextBox3.AppendText(utilisateurnom + ": " + TextBox2.Text)
            System.IO.File.WriteAllText(cozip + "message.txt", TextBox3.Text)
            Try
                Dim envoi As New WebClient
                envoi.UploadFile(ipserver & "message/" & coderecup & "/message.txt", WebRequestMethods.Ftp.AppendFile, cozip + "message.txt")
                File.Delete(cozip + "message.txt")
                TextBox3.Clear()
                TextBox2.Clear()

            Catch ex As Exception
                Timer29.Start()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Repeats the append with the saved message.txt, then clears the draft only once it has gone
    ''' through.
    ''' </summary>
    Private Sub Timer29_Tick(sender As Object, e As EventArgs) Handles Timer29.Tick
        Timer29.Stop()
        Try
            Dim envoi As New WebClient
            envoi.UploadFile(ipserver & "message/" & coderecup & "/message.txt", WebRequestMethods.Ftp.AppendFile, cozip + "message.txt")
            File.Delete(cozip + "message.txt")
            TextBox3.Clear()
            TextBox2.Clear()
        Catch ex As Exception
            Timer29.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Resets opentchat to 0 so other code can tell the window is no longer open, and empties the
    ''' three text boxes.
    ''' </summary>
    Private Sub tchat_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        opentchat = 0
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
    End Sub

    ''' <summary>
    ''' After confirmation, uploads a file holding one empty line; a plain UploadFile replaces the
    ''' remote message.txt rather than appending to it, which erases the whole conversation for both
    ''' users.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionnez une discussion")
        Else
            Dim result4 As MsgBoxResult = MsgBox("Voulez-vous vraiment reset les messages avec: " & ListBox1.SelectedItem, MsgBoxStyle.YesNo)
            If result4 = MsgBoxResult.Yes Then
                Dim fichier As System.IO.StreamWriter
                fichier = New System.IO.StreamWriter(cozip + "message.txt")
                fichier.WriteLine("")
                fichier.Close()
                Try
                    My.Computer.Network.UploadFile(cozip + "message.txt", ipserver & "message/" & coderecup & "/message.txt")
                    File.Delete(cozip + "message.txt")
                    MsgBox("Les messages avec: " & ListBox1.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)
                Catch ex As Exception
                    Timer30.Start()
                End Try
            Else
                MsgBox("Action annulez", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the overwrite with the same local file and shows the confirmation only after it
    ''' succeeds.
    ''' </summary>
    Private Sub Timer30_Tick(sender As Object, e As EventArgs) Handles Timer30.Tick
        Timer30.Stop()
        Try
            My.Computer.Network.UploadFile(cozip + "message.txt", ipserver & "message/" & coderecup & "/message.txt")
            File.Delete(cozip + "message.txt")
            MsgBox("Les messages avec: " & ListBox1.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)
        Catch ex As Exception
            Timer30.Start()
        End Try
    End Sub
End Class
