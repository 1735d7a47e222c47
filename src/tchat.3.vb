Imports System.IO
Partial Public Class tchat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Conversation code of the friend being removed, read from the first line of that friend's
    ''' code.txt. Every step of the removal chain builds its server paths from this value, so it
    ''' must be set before delamis runs.
    ''' </summary>
    Dim delcoderecup As String
    ''' <summary>
    ''' Name of the friend being removed, copied from ListBox2 when the confirmation is shown. The
    ''' later steps and their timer retries read this field instead of the list.
    ''' </summary>
    Dim delami As String

    ''' <summary>
    ''' Timers 31 to 38 each retry one step of the friend removal. When a step fails it starts its
    ''' timer. The Tick handler stops that timer, repeats the same request, and then either moves to
    ''' the next step or starts the timer again, so each step is retried until it succeeds.
    ''' </summary>
    Friend WithEvents Timer31 As Timer
    Friend WithEvents Timer32 As Timer
    Friend WithEvents Timer33 As Timer
    Friend WithEvents Timer34 As Timer
    Friend WithEvents Timer35 As Timer
    Friend WithEvents Timer36 As Timer
    Friend WithEvents Timer37 As Timer
    Friend WithEvents Timer38 As Timer

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        ' KeyData also carries modifier keys, so only a bare Enter matches and Shift+Enter or
        ' Ctrl+Enter does not send.
        If e.KeyData = Keys.Enter Then

            ' Only the exact empty string is refused; text made only of spaces is still sent.
            If TextBox2.Text = "" Then
                TextBox3.Clear()
                MsgBox("Vous ne pouvez pas rien envoyer", MsgBoxStyle.Exclamation)
            Else

                TextBox3.Clear()
                ' The leading line break separates this entry from whatever message.txt already
                ' holds on the server, because the upload appends rather than replaces.
                TextBox3.AppendText(vbCrLf)
                ' TextBox3 is the staging buffer for one outgoing entry. For example, user Ana
                ' typing "salut" produces a line break followed by "Ana: salut".
                TextBox3.AppendText(utilisateurnom + ": " + TextBox2.Text)
                ' The entry goes through a local file in cozip because UploadFile sends a file
                ' from disk.
                File.WriteAllText(cozip + "message.txt", TextBox3.Text)
                Try
                    'envoie message
                    Dim envoi As New Net.WebClient
                    ' The FTP append adds the entry to the end of the conversation's shared
                    ' message.txt, so messages from both sides collect in one file in the order
                    ' they were sent.
                    envoi.UploadFile(ipserver & "message/" & coderecup & "/message.txt", Net.WebRequestMethods.Ftp.AppendFile, cozip + "message.txt")
                    File.Delete(cozip + "message.txt")
                    TextBox3.Clear()
                    ' Clearing TextBox2 raises TextChanged, which uploads 0 as this user's typing
                    ' state right after the message is sent.
                    TextBox2.Clear()
                Catch ex As Exception
                    ' On failure TextBox2 and the local message.txt are left in place and Timer29
                    ' is started.
                    Timer29.Start()
                End Try
            End If
        End If
    End Sub
    Private Sub TextBox2_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' With no conversation selected, SelectedItem is Nothing, which the VB = operator treats
        ' as equal to "", so no typing state is sent.
        If ListBox1.SelectedItem = "" Then

        Else
            ' Only "" and a single space count as not writing; two spaces or any other text
            ' uploads 1.
            If TextBox2.Text = "" Or TextBox2.Text = " " Then
                'signifique l'utilisateur n'écrit pas 
                Dim i As New StreamWriter(cozip + utilisateurnom + ".txt")
                ' The typing-state file holds one line, 0 for idle or 1 for writing, and is
                ' uploaded into a folder named after the user inside the conversation folder.
                i.WriteLine(0)
                i.Close()
                ' The local copy is deleted only after a successful upload; on failure it stays
                ' and Timer28 is started.
                Try
                    'recuperation code pour enregistrer 
                    My.Computer.Network.UploadFile(cozip + utilisateurnom + ".txt", ipserver & "message/" & coderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt")
                    File.Delete(cozip + utilisateurnom + ".txt")
                Catch ex As Exception
                    Timer28.Start()
                End Try


            Else
                'signifique l'utilisateur écrit 
                Dim i As New StreamWriter(cozip + utilisateurnom + ".txt")
                ' Same upload as the idle branch but with 1, so the other side sees this user as
                ' writing.
                i.WriteLine(1)
                i.Close()
                Try
                    My.Computer.Network.UploadFile(cozip + utilisateurnom + ".txt", ipserver & "message/" & coderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt")
                    File.Delete(cozip + utilisateurnom + ".txt")
                Catch ex As Exception
                    Timer28.Start()
                End Try


            End If
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Comparing with "" catches both no selection and an empty entry, and either way asks the
        ' user to pick a friend.
        If ListBox2.SelectedItem = "" Then
            MsgBox("Merci de sélectionnez un ami", MsgBoxStyle.Exclamation)
        Else
            Try
                'recuperation code pour enregistrer 
                My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox2.SelectedItem & "/code.txt", cozip + "/code.txt")
                Dim ligne() As String
                ' Only the first line is used; an empty file makes ligne(0) throw, which lands in
                ' the Catch and starts the retry timer.
                ligne = File.ReadAllLines(cozip + "code.txt")
                delcoderecup = ligne(0).ToString()
                File.Delete(cozip + "code.txt")
                ' The confirmation and the whole removal chain start only once the conversation
                ' code is known.
                delamis()
            Catch ex As Exception
                ' A failed download or read is retried by Timer31, which repeats these same steps.
                Timer31.Start()
            End Try

        End If
        'nous délette l'amis du message
    End Sub
    Private Sub Timer31_Tick(sender As Object, e As EventArgs) Handles Timer31.Tick
        ' Stopped first so that each tick makes one attempt; the timer is restarted only if that
        ' attempt fails. The retry reads the ListBox2 selection again at that moment.
        Timer31.Stop()
        Try
            'recuperation code pour enregistrer 
            My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & utilisateurnom & "/amis/mes amis/" & ListBox2.SelectedItem & "/code.txt", cozip + "/code.txt")
            Dim ligne() As String
            ligne = File.ReadAllLines(cozip + "code.txt")
            delcoderecup = ligne(0).ToString()
            File.Delete(cozip + "code.txt")
            delamis()
        Catch ex As Exception
            Timer31.Start()
        End Try
    End Sub
    ''' <summary>
    ''' On Yes this starts the chain delamis2 to delamis9, where each step calls the next one only
    ''' after its own request succeeds.
    ''' </summary>
    Sub delamis()
        'les étapes suivantes (et leurs nouveaux essais) suppriment cet ami, même si le choix de la liste change
        delami = ListBox2.SelectedItem
        ' The dialog names the friend captured in delami, the same name every later step uses.
        Dim rep = MsgBox("Voulez-vous vraiment supprimer " & delami & " de vos amis", MsgBoxStyle.YesNo)
        If rep = MsgBoxResult.Yes Then
            delamis2()
        Else
            ' Declining leaves delcoderecup set but changes nothing on the server.
            MsgBox("Action annuler", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Steps delamis2 to delamis4 delete the files in the conversation folder, and delamis5 to
    ''' delamis7 then remove its folders. This order matters because an FTP remove-directory request
    ''' on a folder that still holds files is normally refused.
    ''' </summary>
    Sub delamis2()
        'nous délette la conversation de la conversation
        Try
            ' The path is the conversation's message file under message/ and the code; the request
            ' signs in with the shared FTP account and passftp.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/message.txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            ' GetResponse sends the command and throws on an FTP error reply, so reaching the next
            ' line means the delete succeeded.
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis3()
        Catch ex As Exception
            ' Any exception from the request retries this step through Timer32.
            Timer32.Start()
        End Try
    End Sub
    Private Sub Timer32_Tick(sender As Object, e As EventArgs) Handles Timer32.Tick
        ' Same retry pattern as Timer31: stop the timer, repeat the step, then continue the chain
        ' or restart the timer.
        Timer32.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/message.txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis3()
        Catch ex As Exception
            Timer32.Start()
        End Try
    End Sub
    Sub delamis3()
        'nous supprime le message de l'utilisateur
        Try
            ' Deletes the friend's typing-state file, message/<code>/<friend>/<friend>.txt, the
            ' counterpart of the file this client uploads for its own user.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & delami & "/" & delami & ".txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis4()
        Catch ex As Exception
            Timer33.Start()
        End Try
    End Sub
    Private Sub Timer33_Tick(sender As Object, e As EventArgs) Handles Timer33.Tick
        Timer33.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & delami & "/" & delami & ".txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis4()
        Catch ex As Exception
            Timer33.Start()
        End Try
    End Sub
    Sub delamis4()
        'nous supprime le message de l'utilisateur
        Try
            ' Deletes this user's own typing-state file, the one written by
            ' TextBox2_TextChanged_1.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis5()
        Catch ex As Exception
            Timer34.Start()
        End Try
    End Sub
    Private Sub Timer34_Tick(sender As Object, e As EventArgs) Handles Timer34.Tick
        Timer34.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & utilisateurnom & "/" & utilisateurnom & ".txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis5()
        Catch ex As Exception
            Timer34.Start()
        End Try
    End Sub
    Sub delamis5()

        Try
            ' The friend's folder is empty only after delamis3 has removed its file, so this step
            ' must come after it.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & delami & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            ' Removing the user's folder next leaves the conversation folder empty for delamis7.
            delamis6()
        Catch ex As Exception
            Timer35.Start()
        End Try
    End Sub
    Private Sub Timer35_Tick(sender As Object, e As EventArgs) Handles Timer35.Tick
        Timer35.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & delami & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis6()
        Catch ex As Exception
            Timer35.Start()
        End Try
    End Sub
    Sub delamis6()
        Try
            ' Relies on delamis4 having already deleted this user's typing-state file from the
            ' folder.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & utilisateurnom & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis7()
        Catch ex As Exception
            Timer36.Start()
        End Try
    End Sub
    Private Sub Timer36_Tick(sender As Object, e As EventArgs) Handles Timer36.Tick
        Timer36.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/" & utilisateurnom & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis7()
        Catch ex As Exception
            Timer36.Start()
        End Try
    End Sub
    Sub delamis7()
        Try
            ' The code folder can be removed only after message.txt and both user folders are
            ' gone, which the earlier steps guarantee.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis8()
        Catch ex As Exception
            Timer37.Start()
        End Try
    End Sub
    Private Sub Timer37_Tick(sender As Object, e As EventArgs) Handles Timer37.Tick
        Timer37.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "message/" & delcoderecup & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis8()
        Catch ex As Exception
            Timer37.Start()
        End Try
    End Sub
    ''' <summary>
    ''' From here the chain leaves the conversation tree and works under utilisateur/ on the
    ''' friend's side.
    ''' </summary>
    Sub delamis8()
        'nous délette l'amis de l'utilisateur au cas ou l'autre utilisateur aurait choisie le code du lui même
        'donc on efface le doublont
        Try
            ' Deletes the code.txt stored in the friend's friend list under this user's name, the
            ' mirror of the file ToolStripMenuItem1_Click reads from this user's side.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "utilisateur/" & delami & "/amis/mes amis/" & utilisateurnom & "/code.txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis9()
        Catch ex As Exception
            Timer38.Start()
        End Try
    End Sub
    Private Sub Timer38_Tick(sender As Object, e As EventArgs) Handles Timer38.Tick
        Timer38.Stop()
        Try
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "utilisateur/" & delami & "/amis/mes amis/" & utilisateurnom & "/code.txt"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.DeleteFile
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            delamis9()
        Catch ex As Exception
            Timer38.Start()
        End Try
    End Sub
    Sub delamis9()
        'nous délette l'amis de l'utilisateur au cas ou l'autre utilisateur aurait choisie le code du lui même
        'donc on efface le doublont
        Try
            ' Runs after delamis8 so that this folder, which lists this user among the friend's
            ' friends, is empty when it is removed.
            Dim requestDel = CType(Net.WebRequest.Create(ipserver & "utilisateur/" & delami & "/amis/mes amis/" & utilisateurnom & "/"), Net.FtpWebRequest)
            requestDel.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
            requestDel.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim responseDelt = CType(requestDel.GetResponse, Net.FtpWebResponse)
            ' On success the chain continues in delamis10; on failure Timer39 is started.
            delamis10()


        Catch ex As Exception
            Timer39.Start()
        End Try
    End Sub
End Class
