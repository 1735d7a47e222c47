Imports System.IO
Imports System.Net

Partial Public Class tchat
    Inherits System.Windows.Forms.Form

    'code de la nouvelle discussion et nom de l'utilisateur à qui on envoie une demande d'amis
    Dim codeamis As String
    ''' <summary>
    ''' Set by the send-request item and read at every step of the demandeamis chain, including
    ''' timer retries.
    ''' </summary>
    Dim nomdemande As String

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' Reruns the form's Load handler from the start.
        tchat_Load(sender, e)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        ' The timer is stopped first so that addamis runs once per start.
        addamis()
    End Sub

    'crée les dossiers des amis de l'utilisateur: mes amis, demandes d'amis, demandes d'amis en attentes
    Sub addamis2()
        ' First of three steps, each creating one folder under Utilisateur/<utilisateurnom>/amis.
        ' Success calls the next step, and failure restarts this step's own timer, so retries
        ' resume at the failed folder.
        Try
            Dim requestDir As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis/mes amis"), FtpWebRequest)
            Dim ftpStream As Stream = Nothing
            requestDir.Credentials = New NetworkCredential("ftpuser", passftp)
            requestDir.Method = WebRequestMethods.Ftp.MakeDirectory
            ' MakeDirectory needs the parent amis folder to exist on the server already.
            Dim response As FtpWebResponse = DirectCast(requestDir.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addamis3()
        Catch ex As Exception
            Timer4.Start()
        End Try
    End Sub
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        addamis2()
    End Sub

    Sub addamis3()
        Try
            Dim requestDir As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis/demandes d'amis"), FtpWebRequest)
            Dim ftpStream As Stream = Nothing
            requestDir.Credentials = New NetworkCredential("ftpuser", passftp)
            requestDir.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response As FtpWebResponse = DirectCast(requestDir.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addamis4()
        Catch ex As Exception
            Timer5.Start()
        End Try
    End Sub
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        addamis3()
    End Sub

    Sub addamis4()
        Try
            Dim requestDir As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis/demandes d'amis en attentes"), FtpWebRequest)
            Dim ftpStream As Stream = Nothing
            requestDir.Credentials = New NetworkCredential("ftpuser", passftp)
            requestDir.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim response As FtpWebResponse = DirectCast(requestDir.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ' Once all three folders exist, the lists are loaded at once, then Timer44 is started
            ' for the later refreshes.
            ftp()
            'actualise les listes et les demandes d'amis
            Timer44.Start()
        Catch ex As Exception
            Timer6.Start()
        End Try
    End Sub
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Timer6.Stop()
        addamis4()
    End Sub

    ''' <summary>
    ''' Remplit les listes depuis le serveur: amis/mes amis/ dans ListBox1 (discussions) et ListBox2 (amis),
    ''' amis/demandes d'amis/ dans ListBox3 (reçues), amis/demandes d'amis en attentes/ dans ListBox4 (envoyées).
    ''' </summary>
    Public Sub ftp()
        Try
            ' All three listings are read before any list changes. A failure on any one leaves all
            ' four lists as they were, and Timer3 retries the whole refresh.
            Dim mesamis As List(Of String) = listeamis("mes amis")
            Dim demandes As List(Of String) = listeamis("demandes d'amis")
            Dim attentes As List(Of String) = listeamis("demandes d'amis en attentes")
            remplirliste(ListBox1, mesamis)
            ' ListBox1 (discussions) and ListBox2 (friends) show the same friend names.
            remplirliste(ListBox2, mesamis)
            remplirliste(ListBox3, demandes)
            remplirliste(ListBox4, attentes)
        Catch ex As Exception
            Timer3.Start()
        End Try
    End Sub
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        ftp()
    End Sub

    'les noms des dossiers de amis/<dossier>/ de l'utilisateur sur le serveur
    Private Function listeamis(dossier As String) As List(Of String)
        ' For example, "mes amis" gives ipserver & "/utilisateur/" & utilisateurnom & "/amis/mes
        ' amis/".
        Return listeserveur(ipserver & "/utilisateur/" & utilisateurnom & "/amis/" & dossier & "/")
    End Function

    'les noms que le serveur liste à cette adresse
    Private Function listeserveur(adresse As String) As List(Of String)
        ' There is no Try here: an unreachable server or a missing folder throws to the caller,
        ' which decides whether to retry.
        Dim noms As New List(Of String)
        Dim ftpRequest As FtpWebRequest = WebRequest.Create(adresse)
        ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)
        ftpRequest.Method = WebRequestMethods.Ftp.ListDirectory
        Dim streamReader As New StreamReader(ftpRequest.GetResponse().GetResponseStream())
        Dim line As String = streamReader.ReadLine()
        Do Until line Is Nothing
            ' Blank lines in the response are skipped, so they never become list entries.
            If line <> "" Then
                noms.Add(line)
            End If
            line = streamReader.ReadLine()
        Loop
        streamReader.Close()
        Return noms
    End Function

    'ne remplace la liste que si elle a changé, et garde le nom choisi s'il y est encore
    Private Sub remplirliste(liste As ListBox, noms As List(Of String))
        Dim anciens As New List(Of String)
        For Each nom As String In liste.Items
            anciens.Add(nom)
        Next
        ' SequenceEqual compares in order. {"a","b"} against {"a","b"} returns early and leaves
        ' the list untouched, while {"b","a"} replaces the items.
        If anciens.SequenceEqual(noms) Then
            Exit Sub
        End If
        ' The selection is remembered by value because Clear drops it. It is restored only if the
        ' same name comes back.
        Dim choisi As Object = liste.SelectedItem
        liste.Items.Clear()
        liste.Items.AddRange(noms.ToArray())
        If choisi IsNot Nothing AndAlso liste.Items.Contains(choisi) Then
            liste.SelectedItem = choisi
        End If
    End Sub

    'envoyer une demande d'amis
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' InputBox returns "" on Cancel, which the first branch ignores.
        nomdemande = InputBox("Nom de l'utilisateur à ajouter à vos amis:", "Envoyer une demande d'amis")
        If nomdemande = "" Then
        ElseIf nomdemande = utilisateurnom Then
            MsgBox("Vous ne pouvez pas vous ajouter vous-même", MsgBoxStyle.Exclamation)
        ElseIf ListBox2.Items.Contains(nomdemande) Then
            MsgBox(nomdemande & " est déjà votre ami", MsgBoxStyle.Information)
        ElseIf ListBox4.Items.Contains(nomdemande) Then
            MsgBox("Vous avez déjà envoyé une demande d'amis à " & nomdemande, MsgBoxStyle.Information)
        ElseIf ListBox3.Items.Contains(nomdemande) Then
            MsgBox(nomdemande & " vous a déjà envoyé une demande d'amis: acceptez-la dans Demandes d'amis", MsgBoxStyle.Information)
        Else
            demandeamis()
        End If
    End Sub

    'le compte existe-t-il sur le serveur
    Sub demandeamis()
        Try
            ' Lists every account folder under utilisateur/ and needs an exact match of the name.
            If listeserveur(ipserver & "/utilisateur/").Contains(nomdemande) Then
                demandeamis2()
            Else
                MsgBox("Le compte: " & nomdemande & " n'existe pas", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            Timer13.Start()
        End Try
    End Sub
    Private Sub Timer13_Tick(sender As Object, e As EventArgs) Handles Timer13.Tick
        Timer13.Stop()
        demandeamis()
    End Sub

    'le compte a-t-il déjà ouvert le tchat (son dossier amis existe)
    Sub demandeamis2()
        Try
            ' The account folder must contain an amis entry, created by addamis2 when that user
            ' opens the chat, so the request folders below exist.
            If listeserveur(ipserver & "/utilisateur/" & nomdemande & "/").Contains("amis") Then
                demandeamis3()
            Else
                MsgBox(nomdemande & " n'a pas encore ouvert le tchat en ligne, réessayez plus tard", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            Timer14.Start()
        End Try
    End Sub
    Private Sub Timer14_Tick(sender As Object, e As EventArgs) Handles Timer14.Tick
        Timer14.Stop()
        demandeamis2()
    End Sub

    'la demande chez l'autre utilisateur
    Sub demandeamis3()
        Try
            ' A request is an empty folder named after the sender. This one goes in the other
            ' user's demandes d'amis, which fills their ListBox3.
            Dim requestFTPServer As FtpWebRequest = WebRequest.Create(ipserver & "/utilisateur/" & nomdemande & "/amis/demandes d'amis/" & utilisateurnom)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            ' The pending entry here is created only after the request exists on the other side.
            demandeamis4()
        Catch ex As Exception
            Timer15.Start()
        End Try
    End Sub
    Private Sub Timer15_Tick(sender As Object, e As EventArgs) Handles Timer15.Tick
        Timer15.Stop()
        demandeamis3()
    End Sub

    'la demande en attente chez l'utilisateur
    Sub demandeamis4()
        Try
            Dim requestFTPServer As FtpWebRequest = WebRequest.Create(ipserver & "/utilisateur/" & utilisateurnom & "/amis/demandes d'amis en attentes/" & nomdemande)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            demandeamis5()
        Catch ex As Exception
            Timer16.Start()
        End Try
    End Sub
    Private Sub Timer16_Tick(sender As Object, e As EventArgs) Handles Timer16.Tick
        Timer16.Stop()
        demandeamis4()
    End Sub

    Sub demandeamis5()
        MsgBox("Votre demande d'amis a bien été envoyée à " & nomdemande, MsgBoxStyle.Information)
        ftp()
    End Sub

    'accepter la demande d'amis
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        addmessage()
    End Sub

    'crée la discussion: son code dans cozip code.txt, puis message/<code>/ sur le serveur
    Public Sub addmessage()
        ' With nothing selected, SelectedItem is Nothing, and VB treats Nothing as equal to "", so
        ' this check also catches an empty selection.
        If ListBox3.SelectedItem = "" Then
            MsgBox("Merci de sélectionnez une demande d'amis", MsgBoxStyle.Exclamation)
        Else
            'code de la discussion: la date et un nombre au hasard
            Dim hasard As New Random
            ' The code is 14 digits of date and time followed by a number from 1000 to 9999, so it
            ' has 18 digits. Two codes can only clash within the same second.
            codeamis = Format(Now, "yyyyMMddHHmmss") & hasard.Next(1000, 10000)
            Label5.Text = codeamis
            Dim fichier As System.IO.StreamWriter
            ' code.txt in cozip is overwritten each time and holds only the latest code.
            fichier = New System.IO.StreamWriter(cozip + "code.txt")
            fichier.WriteLine(codeamis)
            fichier.Close()
            ' The discussion chain runs addmessage2 to addmessage11 in order, each step calling
            ' the next on success and restarting its own timer on failure. Several steps read
            ' ListBox3.SelectedItem again, so the same request must stay selected until the chain
            ' ends.
            addmessage2()
        End If
    End Sub

    Public Sub addmessage2()
        Try
            ' Creates message/<code> on the server. Taking the code from the field keeps retries
            ' on the same discussion.
            Dim requestFTPServer As FtpWebRequest = WebRequest.Create(ipserver & "message/" & codeamis)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addmessage3()
        Catch ex As Exception
            Timer7.Start()
        End Try
    End Sub
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Timer7.Stop()
        addmessage2()
    End Sub

    'les messages de la discussion, vides pour commencer
    Public Sub addmessage3()
        Try
            ' UploadFile sends an existing file, so an empty message.txt is written locally,
            ' uploaded and then deleted.
            System.IO.File.WriteAllText(cozip + "message.txt", "")
            My.Computer.Network.UploadFile(cozip + "message.txt", ipserver & "message/" & codeamis & "/message.txt")
            File.Delete(cozip + "message.txt")
            addmessage4()
        Catch ex As Exception
            Timer8.Start()
        End Try
    End Sub
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Timer8.Stop()
        addmessage3()
    End Sub

    'un dossier par utilisateur pour dire s'il est en train d'écrire
    Public Sub addmessage4()
        Try
            ' Each participant gets a folder inside the discussion, which holds the file written
            ' by addmessage6 or addmessage7.
            Dim requestFTPServer As FtpWebRequest = WebRequest.Create(ipserver & "message/" & codeamis & "/" & utilisateurnom)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addmessage5()
        Catch ex As Exception
            Timer9.Start()
        End Try
    End Sub
    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        Timer9.Stop()
        addmessage4()
    End Sub

    Public Sub addmessage5()
        Try
            Dim requestFTPServer As FtpWebRequest = WebRequest.Create(ipserver & "message/" & codeamis & "/" & ListBox3.SelectedItem)
            Dim ftpStream As Stream = Nothing
            requestFTPServer.Credentials = New NetworkCredential("compteftp", passftp)
            requestFTPServer.Method = "MKD"
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()
            addmessage6()
        Catch ex As Exception
            Timer10.Start()
        End Try
    End Sub
    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        Timer10.Stop()
        addmessage5()
    End Sub

    'l'utilisateur n'écrit pas
    Public Sub addmessage6()
        Try
            Dim fichier As System.IO.StreamWriter
            fichier = New System.IO.StreamWriter(cozip + utilisateurnom + ".txt")
            fichier.WriteLine(0)
            fichier.Close()
            My.Computer.Network.UploadFile(cozip + utilisateurnom + ".txt", ipserver & "message/" & codeamis & "/" & utilisateurnom & "/" & utilisateurnom & ".txt")
            File.Delete(cozip + utilisateurnom + ".txt")
            addmessage7()
        Catch ex As Exception
            Timer11.Start()
        End Try
    End Sub
    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick
        Timer11.Stop()
        addmessage6()
    End Sub

    'l'ami n'écrit pas
    Public Sub addmessage7()
        Try
            Dim ami As String = ListBox3.SelectedItem
            Dim fichier As System.IO.StreamWriter
            fichier = New System.IO.StreamWriter(cozip + ami + ".txt")
            fichier.WriteLine(0)
            fichier.Close()
            My.Computer.Network.UploadFile(cozip + ami + ".txt", ipserver & "message/" & codeamis & "/" & ami & "/" & ami & ".txt")
            File.Delete(cozip + ami + ".txt")
            addmessage8()
        Catch ex As Exception
            Timer12.Start()
        End Try
    End Sub
    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick
        Timer12.Stop()
        addmessage7()
    End Sub

    'enlève la demande en attente chez l'ami
    Public Sub addmessage8()
        Dim requestFTPServer As FtpWebRequest
        Try
            ' The request is now removed on both sides: first the pending entry in the sender's
            ' space, then the received entry in addmessage9.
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

    'enlève la demande reçue chez l'utilisateur
    Public Sub addmessage9()
        Dim requestFTPServer As FtpWebRequest
        Try
            requestFTPServer = Net.WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis/demandes d'amis/" & ListBox3.SelectedItem & "/")
            requestFTPServer.Method = "RMD"
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            response.Close()
            addmessage10()
        Catch ex As Exception
            Timer20.Start()
        End Try
    End Sub

    'l'utilisateur dans les amis de l'ami
    Public Sub addmessage10()
        Dim requestFTPServer As FtpWebRequest
        Try
            ' The friendship is written both ways, each side getting a folder named after the
            ' other in mes amis, which ftp() then shows in ListBox1 and ListBox2.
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

    'l'ami dans les amis de l'utilisateur
    Public Sub addmessage11()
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

    'refuser la demande d'amis
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' Same Nothing-or-empty check as in addmessage.
        If ListBox3.SelectedItem = "" Then
            MsgBox("Merci de sélectionnez une demande d'amis", MsgBoxStyle.Exclamation)
        Else
            Dim rep = MsgBox("Voulez-vous vraiment refuser la demande d'amis de " & ListBox3.SelectedItem, MsgBoxStyle.YesNo)
            If rep = MsgBoxResult.Yes Then
                refusamis()
            Else
                ' No only shows this message and changes nothing on the server.
                MsgBox("Action annuler", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    'enlève la demande en attente chez l'autre utilisateur
    Sub refusamis()
        Dim requestFTPServer As FtpWebRequest
        Try
            ' As with acceptance, the sender's pending entry goes first and the received entry
            ' second, each step retried from its own timer.
            requestFTPServer = Net.WebRequest.Create(ipserver & "/Utilisateur/" & ListBox3.SelectedItem & "/amis/demandes d'amis en attentes/" & utilisateurnom & "/")
            requestFTPServer.Method = "RMD"
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            response.Close()
            refusamis2()
        Catch ex As Exception
            Timer17.Start()
        End Try
    End Sub
    Private Sub Timer17_Tick(sender As Object, e As EventArgs) Handles Timer17.Tick
        Timer17.Stop()
        refusamis()
    End Sub

    'enlève la demande reçue chez l'utilisateur
    Sub refusamis2()
        Dim requestFTPServer As FtpWebRequest
        Try
            requestFTPServer = Net.WebRequest.Create(ipserver & "/Utilisateur/" & utilisateurnom & "/amis/demandes d'amis/" & ListBox3.SelectedItem & "/")
            requestFTPServer.Method = "RMD"
            requestFTPServer.Credentials = New System.Net.NetworkCredential("compteftp", passftp)
            Dim response As FtpWebResponse = requestFTPServer.GetResponse()
            response.Close()
            refusamis3()
        Catch ex As Exception
            Timer18.Start()
        End Try
    End Sub
    Private Sub Timer18_Tick(sender As Object, e As EventArgs) Handles Timer18.Tick
        Timer18.Stop()
        refusamis2()
    End Sub

    Sub refusamis3()
        ' The name is read before ftp() refreshes ListBox3, because the refresh drops the refused
        ' request and its selection.
        MsgBox("La demande d'amis de " & ListBox3.SelectedItem & " a bien été refusée", MsgBoxStyle.Information)
        ftp()
        ' Counted after the refresh, so amislist holds the number of received requests still
        ' listed.
        amislist = ListBox3.Items.Count
    End Sub
End Class
