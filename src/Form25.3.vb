Imports System.IO
Imports System.Net

Partial Public Class Form25
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the track loaded in AxWindowsMediaPlayer1 from the FTP server and from its listings.
    ''' The category is picked by a substring of the player's URL, and the track name comes from
    ''' that category's list box: Autre→ListBox1, Rap→ListBox2, Classique→ListBox3, Pop→ListBox4,
    ''' Youtube→ListBox5, Jazz→ListBox6, Libre de droit→ListBox7. Each branch reads two side files
    ''' next to the track, empties and removes the track's FTP directory, then removes the
    ''' publisher's copy and the find file. It then optionally shows mailsuppr and calls ftpa.
    ''' </summary>
    Public Sub srupperadmin()
        ' With no media loaded the URL is an empty string, so no branch runs, nothing is deleted
        ' and ftpa is not called.
        If AxWindowsMediaPlayer1.URL = "" Then


        Else
            ' The ElseIf chain is tested in order and the first match wins, so a URL containing
            ' both "Autre" and a later category word is handled here. String.Contains is ordinal
            ' and case-sensitive, so "autre" does not match. A URL matching none of the seven
            ' words falls through with no action.
            If AxWindowsMediaPlayer1.URL.Contains("Autre") Then 'supprimer la musique 
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' Every occurrence of the selected name is stripped from the URL, so ListBox1 must
                ' have a selection; with SelectedItem Nothing the Replace call fails. If the name
                ' also appears in a folder of the path, that part is removed too.
                Dim pathx = URLS.Replace(ListBox1.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                ' Dropping ".mp3" and re-appending the name turns the file path into a sibling
                ' folder path. For example, "D:\m\Autre\Track.mp3" with "Track" selected gives
                ' "D:\m\Autre\.mp3", then "D:\m\Autre\", then Fpe "D:\m\Autre\Track".
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox1.SelectedItem

                Dim webClient = New WebClient
                ' Both side files are copied from the track's folder into repertoire, which must
                ' end with a path separator since file names are appended straight to it.
                ' DownloadFile with two arguments does not overwrite an existing destination, so a
                ' copy left behind would make the next call fail here.
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                ' The local copies are removed as soon as they are read, so the next deletion, in
                ' any branch, can download to the same two names again.
                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ' ListBox9 is used as a scratch list of file names in the track's directory. It is
                ' cleared before the listing and again once the branch finishes.
                ListBox9.Items.Clear()
                ' ListDirectory returns bare names, one per line. Those names are later appended
                ' directly to readurlre(0), so that URL must end with "/" for the file URLs to be
                ' valid.
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                ' Every FTP request in this method sets the same fixed user name with the shared
                ' passftp field.
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                ' GetResponse raises a WebException if the server rejects the listing, which ends
                ' the branch before any file is deleted.
                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                ' ReadLine returns Nothing at the end of the stream, which ends the loop; every
                ' line returned, blank or not, becomes an item.
                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                ' listb2ab is a form-level field; it starts at the item count and is decremented
                ' to choose which name the next pass deletes.
                listb2ab = ListBox9.Items.Count
                ' Selecting index 0 first needs at least one entry; on an empty listing
                ' SetSelected throws ArgumentOutOfRangeException.
                ListBox9.SetSelected(0, True)

                ' Each pass deletes the selected name, then moves the selection. With three names,
                ' index 0 is deleted and listb2ab goes 3→2, selecting 2; index 2 is deleted, 2→1
                ' selects 1; index 1 is deleted, 1→0 selects 0, and the loop ends. Every name is
                ' deleted once, the first entry first, then backwards from the end. Items are
                ' never removed from ListBox9, so indexes stay valid throughout.
                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    ' A rejected delete throws here, leaving files from earlier passes deleted and
                    ' the rest still on the server.
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)
                    rp.Close()

                    ' Decrementing before selecting makes the last pass land on index 0 instead of
                    ' on Count, which would be out of range.
                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' The directory is removed only after its files are gone, since FTP servers
                ' normally refuse to remove a directory that still holds entries.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)
                ditrr.Close()


                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox1.SelectedItem & " - " & "Autre" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)
                fr.Close()


                ' Deletes <name>.txt under /Musique/find/. The path holds only the track name and
                ' no category, so tracks with the same name in two categories point at the same
                ' file.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox1.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                ' This assignment and the Create above rely on implicit narrowing from
                ' WebRequest/WebResponse, which compiles only with Option Strict off.
                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse
                ftmp.Close()


                ' Removing the publisher's track folder comes last because the folder must be
                ' empty. If it holds anything besides url.txt, the server rejects the request and
                ' the branch stops before the messages.
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox1.SelectedItem & " - " & "Autre" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse
                response.Close()

                ' Clearing the scratch list and resetting listb2ab to 0 leaves no state from this
                ' deletion for the next call.
                ListBox9.Items.Clear()

                listb2ab = 0

                ' This confirmation appears only if every FTP step above returned, since any
                ' failure throws before this point.
                MsgBox("La musique: " & ListBox1.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                ' On Yes, the track name, the fixed type "Musique", the current user and the
                ' publisher name are copied into mailsuppr's fields, and it is shown modally;
                ' ShowDialog blocks until it closes. On No only a notice is shown. The deletion is
                ' already done in both cases.
                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox1.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' ftpa runs after either answer and is the last step of this branch.
                ftpa()
            ElseIf AxWindowsMediaPlayer1.URL.Contains("Rap") Then 'supprimer la musique sélectionner dans la chanson rap


                ' Same sequence as the Autre branch, with ListBox2 supplying the name and "Rap" as
                ' the folder suffix; reached only when the URL does not contain "Autre".
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' ListBox2 must have a selected item, or the Replace call fails before any
                ' download.
                Dim pathx = URLS.Replace(ListBox2.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox2.SelectedItem

                Dim webClient = New WebClient
                ' The files are saved under the same two temporary names every branch uses, so
                ' those names must be free when this runs.
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ListBox9.Items.Clear()
                ' The directory URL from url.txt is read the same way as in the Autre branch and
                ' must end with "/".
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                listb2ab = ListBox9.Items.Count
                ' As in the other branches, the listing must not be empty or this selection
                ' throws.
                ListBox9.SetSelected(0, True)

                ' Same order of deletion: entry 0 first, then the last entry back down to index 1.
                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    ' Each delete targets the directory URL plus the currently selected name from
                    ' ListBox9.
                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)

                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' The Rap track directory is removed once its files have been deleted.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)


                ' The publisher folder for this branch ends in " - Rap", matching the category
                ' word tested in the ElseIf.
                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox2.SelectedItem & " - " & "Rap" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)


                ' The find file path ignores the category, so it is identical to the one the Autre
                ' branch would delete for a track with the same name.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox2.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse


                ' The publisher's folder is removed after its url.txt, in the same order as in the
                ' Autre branch.
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox2.SelectedItem & " - " & "Rap" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse

                ListBox9.Items.Clear()

                ' The shared counter is reset whatever the listing size was.
                listb2ab = 0

                MsgBox("La musique: " & ListBox2.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                ' The notice step is optional, and the server data is gone before the question is
                ' asked.
                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox2.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' ftpa is reached only if no FTP call above threw.
                ftpa()
            ElseIf AxWindowsMediaPlayer1.URL.Contains("Classique") Then 'supprimer la musique sélectionner dans la chanson classique


                ' Classique branch: name from ListBox3, folder suffix " - Classique"; tested only
                ' after "Autre" and "Rap" were not found in the URL.
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' The Replace-then-strip-".mp3" step turns the track URL into the folder path, the
                ' same way as in the Autre branch.
                Dim pathx = URLS.Replace(ListBox3.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox3.SelectedItem

                Dim webClient = New WebClient
                ' url.txt and publier.txt must both exist in that folder; a missing file makes
                ' DownloadFile throw before anything on the server changes.
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ListBox9.Items.Clear()
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                ' The listing comes from the URL stored in url.txt, not from the player's URL, so
                ' the two locations may differ.
                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                listb2ab = ListBox9.Items.Count
                ListBox9.SetSelected(0, True)

                ' Files are removed one per pass, driven by listb2ab counting down.
                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)

                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' The directory can be removed only once the loop has emptied it.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)


                ' The publisher's url.txt is deleted before its folder.
                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox3.SelectedItem & " - " & "Classique" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)


                ' Removes the category-free find entry for this track name.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox3.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse


                ' The folder name combines the selected name and " - Classique".
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox3.SelectedItem & " - " & "Classique" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse

                ListBox9.Items.Clear()

                listb2ab = 0

                MsgBox("La musique: " & ListBox3.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                ' mailsuppr gets the same four fields as in the other branches, with ListBox3's
                ' item as the file name.
                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox3.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' The Classique branch ends with ftpa after the dialog or notice.
                ftpa()
            ElseIf AxWindowsMediaPlayer1.URL.Contains("Pop") Then

                ' Pop branch: name from ListBox4. "Pop" is a short substring, so any URL lacking
                ' the three earlier words but containing "Pop" anywhere, for instance in a folder
                ' name, is handled here.
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' A selection in ListBox4 is required for this Replace.
                Dim pathx = URLS.Replace(ListBox4.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox4.SelectedItem

                Dim webClient = New WebClient
                ' repertoire is the local staging folder, shared with every other branch.
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ListBox9.Items.Clear()
                ' The track directory is listed first, because its contents must be deleted before
                ' it can be removed.
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                ' listb2ab starts at the entry count before the delete loop runs.
                listb2ab = ListBox9.Items.Count
                ListBox9.SetSelected(0, True)

                ' The loop visits entry 0, then entries Count-1 down to 1.
                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)

                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' Removes the Pop track directory now that it is empty.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)


                ' Removes url.txt from the publisher's " - Pop" folder.
                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox4.SelectedItem & " - " & "Pop" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)


                ' The find file is keyed by the track name alone.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox4.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse


                ' The publisher's " - Pop" folder is removed last.
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox4.SelectedItem & " - " & "Pop" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse

                ListBox9.Items.Clear()

                listb2ab = 0

                MsgBox("La musique: " & ListBox4.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                ' The yes/no prompt only controls whether mailsuppr is shown.
                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox4.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' ftpa closes out the Pop branch.
                ftpa()
            ElseIf AxWindowsMediaPlayer1.URL.Contains("Youtube") Then 'supprimer la musique sélectionner dans la chanson youtube


                ' Youtube branch: name from ListBox5. The test is case-sensitive, so a URL spelled
                ' "YouTube" does not reach it.
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' Strips the ListBox5 name from the player URL to derive the side-file folder.
                Dim pathx = URLS.Replace(ListBox5.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox5.SelectedItem

                Dim webClient = New WebClient
                ' The side files for this track are downloaded to the shared temp names.
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ListBox9.Items.Clear()
                ' Lists the directory named on the first line of url.txt.
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                ' The counter drives the same reverse selection walk as in the other branches.
                listb2ab = ListBox9.Items.Count
                ListBox9.SetSelected(0, True)

                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    ' The name of each file to delete is taken from the current ListBox9
                    ' selection.
                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)

                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' The Youtube directory is removed after its files.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)


                ' Publisher folder suffix " - Youtube".
                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox5.SelectedItem & " - " & "Youtube" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)


                ' Deletes /Musique/find/<name>.txt.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox5.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse


                ' The publisher's " - Youtube" folder is removed once its url.txt is gone.
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox5.SelectedItem & " - " & "Youtube" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse

                ListBox9.Items.Clear()

                listb2ab = 0

                MsgBox("La musique: " & ListBox5.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox5.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    ' Modal dialog; ftpa waits until it closes.
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' ftpa runs at the end of the Youtube branch.
                ftpa()
            ElseIf AxWindowsMediaPlayer1.URL.Contains("Jazz") Then 'supprimer la musique sélectionner dans la chanson jazz


                ' Jazz branch: name from ListBox6; reached only if none of the five earlier words
                ' is in the URL.
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' ListBox6 must have a selection for the derived folder path to be built.
                Dim pathx = URLS.Replace(ListBox6.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox6.SelectedItem

                Dim webClient = New WebClient
                ' Both side files are needed: publier.txt for the publisher folder, url.txt for
                ' the track directory.
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ListBox9.Items.Clear()
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                ' The listing request reads the names that the loop below deletes.
                request.Method = WebRequestMethods.Ftp.ListDirectory

                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                ' Count of files to delete in the Jazz directory.
                listb2ab = ListBox9.Items.Count
                ListBox9.SetSelected(0, True)

                ' Deletes entry 0 first, then walks down from the last entry.
                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)

                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' RemoveDirectory on the now-empty Jazz track directory.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)


                ' Publisher folder suffix " - Jazz".
                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox6.SelectedItem & " - " & "Jazz" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)


                ' The find index file shares its name with tracks of the same name in other
                ' categories.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox6.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse


                ' The final server step for Jazz removes the publisher's folder.
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox6.SelectedItem & " - " & "Jazz" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse

                ListBox9.Items.Clear()

                listb2ab = 0

                MsgBox("La musique: " & ListBox6.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                ' Choosing No only shows a notice; the deletion stands.
                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox6.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' ftpa runs after the Jazz deletion.
                ftpa()
            ElseIf AxWindowsMediaPlayer1.URL.Contains("Libre de droit") Then 'supprimer la musique sélectionner dans la chanson libre de droit


                ' Libre de droit branch: name from ListBox7; it is the last test, so it runs only
                ' when none of the six other words is present in the URL.
                Dim URLS = AxWindowsMediaPlayer1.URL
                ' The ListBox7 name is removed from every place it appears in the URL.
                Dim pathx = URLS.Replace(ListBox7.SelectedItem, "")

                Dim stats As String = pathx.ToString()
                Dim finalpath As String = stats.Replace(".mp3", "")
                Dim Fpe = finalpath & ListBox7.SelectedItem

                Dim webClient = New WebClient
                My.Computer.Network.DownloadFile(Fpe & "\publier.txt", repertoire + "publier.txt")
                My.Computer.Network.DownloadFile(Fpe & "\url.txt", repertoire + "url.txt")

                Dim readpublier() As String = File.ReadAllLines(repertoire + "publier.txt")
                Dim readurlre() As String = File.ReadAllLines(repertoire + "url.txt")

                File.Delete(repertoire + "publier.txt")
                File.Delete(repertoire + "url.txt")

                ListBox9.Items.Clear()
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0)), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()

                Do Until line Is Nothing

                    ListBox9.Items.Add(line)
                    line = reader.ReadLine()

                Loop

                reader.Close()

                ' Holds the Libre de droit file count for the reverse selection walk.
                listb2ab = ListBox9.Items.Count
                ListBox9.SetSelected(0, True)

                ' Every listed entry is deleted once, in the same order as in the other branches.
                For i As Integer = 1 To ListBox9.Items.Count 'supprimer tout les fichier dans le dossier


                    Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(readurlre(0) & ListBox9.SelectedItem), FtpWebRequest)
                    rq.Method = WebRequestMethods.Ftp.DeleteFile
                    rq.Credentials = New NetworkCredential("ftpuser", passftp)
                    Dim rp As FtpWebResponse = DirectCast(rq.GetResponse, FtpWebResponse)

                    listb2ab -= 1


                    ListBox9.SetSelected(listb2ab, True)


                Next

                ' Removes the emptied track directory.
                Dim ditr As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(readurlre(0)), System.Net.FtpWebRequest)
                ditr.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
                ditr.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim ditrr As FtpWebResponse = DirectCast(ditr.GetResponse, FtpWebResponse)


                ' The folder suffix " - Libre de droit" contains spaces, which go into the FTP URL
                ' as they are.
                Dim frd As FtpWebRequest = DirectCast(Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox7.SelectedItem & " - " & "Libre de droit" & "/url.txt"), Net.FtpWebRequest)
                frd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                frd.Credentials = New System.Net.NetworkCredential("ftpuser", passftp)
                Dim fr As FtpWebResponse = DirectCast(frd.GetResponse, FtpWebResponse)


                ' Removes the find entry for the ListBox7 name.
                Dim ftpRequestd As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/Musique/find/" & ListBox7.SelectedItem & ".txt")
                ftpRequestd.Method = Net.WebRequestMethods.Ftp.DeleteFile
                ftpRequestd.Credentials = New NetworkCredential("ftpuser", passftp)


                Dim ftmp As FtpWebResponse = ftpRequestd.GetResponse


                ' The publisher's " - Libre de droit" folder is removed after its url.txt.
                Dim ftpRequest As Net.FtpWebRequest = Net.WebRequest.Create(ipserver & "/utilisateur/" & readpublier(0) & "/musique/" & ListBox7.SelectedItem & " - " & "Libre de droit" & "/")
                ftpRequest.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                ftpRequest.Credentials = New NetworkCredential("ftpuser", passftp)

                Dim response As Net.FtpWebResponse = ftpRequest.GetResponse

                ListBox9.Items.Clear()

                listb2ab = 0

                MsgBox("La musique: " & ListBox7.SelectedItem & " a bien été supprimer", MsgBoxStyle.Information)

                ' The same prompt as in the other branches, with ListBox7's item passed as the
                ' file name.
                Dim Result = MsgBox("Voulez-vous vraiment prévenir le personne que sa musique a êtê supprimer ?", MsgBoxStyle.YesNo)

                If Result = vbYes Then
                    mailsuppr.nomfile = ListBox7.SelectedItem
                    mailsuppr.typfile = "Musique"
                    mailsuppr.userdladmin = nomutilisateur
                    mailsuppr.publier = readpublier(0)
                    mailsuppr.ShowDialog()

                Else
                    MsgBox("action annuler", MsgBoxStyle.Information)
                End If

                ' Last step of the final branch; a URL that matched no category word never reaches
                ' any ftpa call.
                ftpa()
            End If
        End If


    End Sub
End Class
