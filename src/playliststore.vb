Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Imports System.Net

''' <summary>
''' Le store des playlists. Sur le serveur (ipserver en FTP, ipsite en HTTP pour le même arbre):
''' playlist/&lt;catégorie&gt;/&lt;nom&gt;/ tient &lt;nom&gt;.zip (nom.txt et les musiques, comme
''' l'exportation), info.txt (le compte qui l'a mis en ligne), info2.txt (pc et date) et
''' musique.txt (une musique par ligne); utilisateur/&lt;compte&gt;/playlist/ tient un dossier vide
''' "&lt;nom&gt; - catégorie - &lt;catégorie&gt;" par playlist mise en ligne par ce compte.
''' Catégories: autre, classique, jazz, rap, youtube, libre de droit (ListBox1 à ListBox6).
''' </summary>
Public Class playliststore

    ' La playlist de chaque action: les minuteurs qui réessaient les relisent.
    Dim cattélécharger, nomtélécharger As String
    ''' <summary>
    ''' Set by information and by the ListBox8 information item, then read again by information2 on
    ''' each Timer9 retry, so a retry shows the same playlist even if the selection has changed.
    ''' </summary>
    Dim catinfo, nominfo As String
    ''' <summary>
    ''' Kept for signalez2, so a retry through Timer10 reports the playlist chosen at the first
    ''' click.
    ''' </summary>
    Dim catsignalez, nomsignalez As String
    ''' <summary>
    ''' propriétaire is the trimmed content of info.txt. supprimer2 reads it and supprimer4 needs it
    ''' after supprimer3 has already deleted that file from the server.
    ''' </summary>
    Dim catsupprimer, nomsupprimer, propriétaire As String
    ''' <summary>
    ''' Split from a ListBox8 entry before supprimermaplaylist runs, and reused unchanged by its
    ''' retries through Timer14 and Timer15.
    ''' </summary>
    Dim catmaplaylist, nommaplaylist As String

    ''' <summary>
    ''' The admin check runs first, so the delete menu items are shown or hidden before the lists
    ''' are filled.
    ''' </summary>
    Private Sub playliststore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        vérifadmin()
        actualiser()
    End Sub

    ''' <summary>
    ''' Les administrateurs (utilisateur/&lt;compte&gt;/admin.txt existe) peuvent supprimer une
    ''' playlist du store.
    ''' </summary>
    Sub vérifadmin()
        Dim admin As Boolean
        Try
            Dim lines As String() = File.ReadAllLines(compteco)
            Dim declara2 As New WebClient
            Dim res As String
            ' Only whether the download succeeds matters, not what it returns. A missing
            ' admin.txt, an unreachable site, a missing compteco file or an empty first line all
            ' land in the Catch and hide the items.
            res = declara2.DownloadString(ipsite & "utilisateur/" & lines(0) & "/admin.txt")
            admin = True
        Catch ex As Exception
            admin = False
        End Try
        ' One delete item per category list, and all six share the same visibility.
        SupprimerLaPlaylistSelectionnezToolStripMenuItem.Visible = admin
        SupprimerLaPlaylistSelectionnezToolStripMenuItem1.Visible = admin
        SupprimerLaPlaylistSelectionnezToolStripMenuItem2.Visible = admin
        SupprimerLaPlaylistSelectionnezToolStripMenuItem3.Visible = admin
        SupprimerLaPlaylistSelectionnezToolStripMenuItem4.Visible = admin
        SupprimerLaPlaylistSelectionnezToolStripMenuItem5.Visible = admin
    End Sub

    ''' <summary>
    ''' Relit toutes les listes: chaque minuteur lit la sienne dès que la fenêtre est affichée.
    ''' </summary>
    Sub actualiser()
        ' Each tick handler stops its own timer before working, so one actualiser call reloads
        ' every list once. The FTP listings then run on the UI thread, one per tick.
        Timer1.Start()
        Timer2.Start()
        Timer3.Start()
        Timer4.Start()
        Timer5.Start()
        Timer6.Start()
        Timer7.Start()
        Timer8.Start()
    End Sub

    ''' <summary>
    ''' Liste un dossier du serveur dans une liste; le label "Aucune playlist trouvez" s'affiche
    ''' quand elle reste vide (dossier vide, absent ou serveur injoignable).
    ''' </summary>
    Sub lister(liste As ListBox, vide As Label, adresse As String)
        ' Clearing first means a failed request leaves only the names read before the error,
        ' usually none, so the empty label appears.
        liste.Items.Clear()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(adresse)
            ' Each line of the ListDirectory (NLST) response is one entry name: a playlist folder,
            ' or one of an account's "nom - catégorie - catégorie" folders.
            request.Credentials = New NetworkCredential("brirono", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim reader As New StreamReader(request.GetResponse().GetResponseStream())
            Dim ligne As String = reader.ReadLine()
            While ligne IsNot Nothing
                liste.Items.Add(ligne)
                ligne = reader.ReadLine()
            End While
            reader.Close()
        Catch ex As Exception
            ' aucune playlist
        End Try
        ' Checked after the Try, so the label matches the list whether the request succeeded or
        ' failed.
        If liste.Items.Count = 0 Then
            vide.Show()
        Else
            vide.Hide()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' The address ends with "/" so the listing is of the folder's contents. The category text
        ' must match the one télécharger, information, signalez and supprimer use for the same
        ' list.
        lister(ListBox1, Label1, ipserver & "/playlist/autre/")
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        lister(ListBox2, Label2, ipserver & "/playlist/classique/")
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        lister(ListBox3, Label3, ipserver & "/playlist/jazz/")
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        lister(ListBox4, Label4, ipserver & "/playlist/rap/")
    End Sub

    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        lister(ListBox5, Label5, ipserver & "/playlist/youtube/")
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Timer6.Stop()
        lister(ListBox6, Label6, ipserver & "/playlist/libre de droit/")
    End Sub

    ''' <summary>
    ''' Vos playlist: celles de dosplaylist.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Timer7.Stop()
        ListBox7.Items.Clear()
        ' The local list has no empty label. It shows the folder names directly under dosplaylist,
        ' the same folders télécharger checks for duplicates.
        For Each dossier In Directory.GetDirectories(dosplaylist)
            Dim directoryIn As New DirectoryInfo(dossier)
            ListBox7.Items.Add(directoryIn.Name)
        Next
    End Sub

    ''' <summary>
    ''' Vos playlist en ligne: les dossiers "nom - catégorie - catégorie" du compte.
    ''' </summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Timer8.Stop()
        Try
            ' lister catches its own failures, so this Catch only covers reading compteco: a
            ' missing file, or an empty one where lines(0) is out of range, counts as no account.
            Dim lines As String() = File.ReadAllLines(compteco)
            lister(ListBox8, Label7, ipserver & "/utilisateur/" & lines(0) & "/playlist/")
        Catch ex As Exception
            ' pas de compte connecté
            ListBox8.Items.Clear()
            Label7.Show()
        End Try
    End Sub

    Private Sub Timer24_Tick(sender As Object, e As EventArgs) Handles Timer24.Tick
        ' Periodic full refresh of all eight lists; the interval is set on the timer itself.
        actualiser()
    End Sub

    Private Sub ActualiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem.Click
        ' Each category's refresh item restarts only that category's timer, so the other lists are
        ' not reloaded.
        Timer1.Start()
    End Sub

    Private Sub ActualiserToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem1.Click
        Timer2.Start()
    End Sub

    Private Sub ActualiserToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem2.Click
        Timer3.Start()
    End Sub

    Private Sub ActualiserToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem3.Click
        Timer4.Start()
    End Sub

    Private Sub ActualiserToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem4.Click
        Timer5.Start()
    End Sub

    Private Sub ActualiserToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem5.Click
        Timer6.Start()
    End Sub

    Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown
        ' F5 is handled only while ListBox1 has focus, and it reloads all eight lists, not just
        ' this one.
        If e.KeyData = Keys.F5 Then
            actualiser()
        End If
    End Sub

    '________________________________________________________________________
    'téléchargement

    ''' <summary>
    ''' Télécharge playlist/&lt;catégorie&gt;/&lt;nom&gt;/&lt;nom&gt;.zip et l'extrait dans
    ''' dosplaylist\nom, comme l'importation de Form12 (nom.txt est retiré). Une playlist locale du
    ''' même nom est refusée.
    ''' </summary>
    Sub télécharger(liste As ListBox, catégorie As String)
        ' liste.Text is the selected entry and is empty when nothing is selected, in which case
        ' the click does nothing.
        If liste.Text <> "" Then
            ' dosplaylist is joined without a separator here and in DoWork, so it must already end
            ' with one. The existence check stops ZIP extraction from landing in an existing
            ' playlist.
            If Directory.Exists(dosplaylist & liste.Text) Then
                MsgBox("La playlist: " & liste.Text & " existe déjà", MsgBoxStyle.Critical)
            Else
                ' Copied into fields because DoWork reads them on another thread, and the
                ' completion handler reuses nomtélécharger for its messages.
                cattélécharger = catégorie
                nomtélécharger = liste.Text
                ProgressBar1.Value = 0
                ' Marquee style because the download reports no progress; the bar only shows that
                ' work is going on.
                ProgressBar1.Style = ProgressBarStyle.Marquee
                ProgressBar1.Show()
                Me.Text = "Téléchargement de la playlist: " & nomtélécharger
                ' Disabling the form stops a second download from starting while the worker is
                ' busy, which RunWorkerAsync would reject with an exception.
                Me.Enabled = False
                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' A leftover ZIP from an earlier run is removed first, because DownloadFile with this
        ' overload refuses to overwrite an existing file.
        If File.Exists(cozip & nomtélécharger & ".zip") Then
            File.Delete(cozip & nomtélécharger & ".zip")
        End If
        ' Nothing in DoWork is caught. Any exception reaches RunWorkerCompleted through e.Error,
        ' which decides which message is shown.
        My.Computer.Network.DownloadFile(ipsite & "playlist/" & cattélécharger & "/" & nomtélécharger & "/" & nomtélécharger & ".zip", cozip & nomtélécharger & ".zip")
        Directory.CreateDirectory(dosplaylist & nomtélécharger & "\")
        ' For example, nom "Soirée" in jazz downloads playlist/jazz/Soirée/Soirée.zip into cozip,
        ' then extracts it into dosplaylist & "Soirée\".
        ZipFile.ExtractToDirectory(cozip & nomtélécharger & ".zip", dosplaylist & nomtélécharger & "\")
        ' nom.txt belongs to the export format and is not kept among the music files.
        If File.Exists(dosplaylist & nomtélécharger & "\nom.txt") Then
            File.Delete(dosplaylist & nomtélécharger & "\nom.txt")
        End If
        ' The temporary ZIP is removed only after a full extraction, since any earlier throw skips
        ' this line.
        File.Delete(cozip & nomtélécharger & ".zip")
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This runs on the UI thread, so the controls can be touched. The form is re-enabled
        ' whether the download succeeded or not.
        ProgressBar1.Hide()
        Me.Text = "Playlist store"
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            MsgBox("Le téléchargement de la playlist: " & nomtélécharger & " a échoué", MsgBoxStyle.Critical)
        Else
            MsgBox("La playlist: " & nomtélécharger & " a bien été télécharger", MsgBoxStyle.Information)
            ' Only a successful download refreshes the local playlist list.
            Timer7.Start()
        End If
    End Sub

    Private Sub TéléchargeLaPlaylistSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TéléchargeLaPlaylistSelectionnezToolStripMenuItem.Click
        ' The second argument is the server folder name of this list's category, as used in the
        ' Timer1 listing.
        télécharger(ListBox1, "autre")
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        télécharger(ListBox2, "classique")
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        télécharger(ListBox3, "jazz")
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        télécharger(ListBox4, "rap")
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        télécharger(ListBox5, "youtube")
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        télécharger(ListBox6, "libre de droit")
    End Sub

    '________________________________________________________________________
    'information

    Sub information(liste As ListBox, catégorie As String)
        If liste.Text <> "" Then
            ' Stored in fields so Timer9's retry can call information2 without the list.
            catinfo = catégorie
            nominfo = liste.Text
            information2()
        End If
    End Sub

    ''' <summary>
    ''' Lit info.txt, info2.txt et musique.txt de la playlist; Timer9 réessaie.
    ''' </summary>
    Sub information2()
        ' The three files are fetched in turn, and nothing is shown until all three arrive. Any
        ' failure restarts Timer9, which calls this again with the same fields, so it keeps
        ' retrying while a file is missing or the site is unreachable.
        Try
            Dim web As New WebClient
            Dim adresse As String = ipsite & "playlist/" & catinfo & "/" & nominfo & "/"
            Dim info As String = web.DownloadString(adresse & "info.txt")
            Dim info2 As String = web.DownloadString(adresse & "info2.txt")
            Dim musique As String = web.DownloadString(adresse & "musique.txt")
            ' Trim drops the trailing line breaks of the server files, so each value sits on its
            ' own line in the box.
            MsgBox("Playlist: " & nominfo & vbNewLine &
                   "Catégorie: " & catinfo & vbNewLine &
                   "Mis en ligne par: " & info.Trim() & vbNewLine &
                   info2.Trim() & vbNewLine & vbNewLine &
                   "Musique:" & vbNewLine & musique.Trim(), MsgBoxStyle.Information)
        Catch ex As Exception
            Timer9.Start()
        End Try
    End Sub

    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        Timer9.Stop()
        information2()
    End Sub

    Private Sub InformationSurLaPlaylistSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformationSurLaPlaylistSelectionnezToolStripMenuItem.Click
        information(ListBox1, "autre")
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        information(ListBox2, "classique")
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        information(ListBox3, "jazz")
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        information(ListBox4, "rap")
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        information(ListBox5, "youtube")
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        information(ListBox6, "libre de droit")
    End Sub

    ''' <summary>
    ''' ListBox8 montre "nom - catégorie - catégorie": on retrouve la playlist dans le store.
    ''' </summary>
    Private Sub ImformationDeLaPlaylistSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImformationDeLaPlaylistSelectionnezToolStripMenuItem.Click
        ' For example, "Ma liste - catégorie - jazz" splits into "Ma liste" and "jazz", which is
        ' the same folder, playlist/jazz/Ma liste/, that the category lists reach.
        If ListBox8.Text <> "" Then
            Dim parties() As String = ListBox8.Text.Split(New String() {" - catégorie - "}, StringSplitOptions.None)
            catinfo = parties(1)
            nominfo = parties(0)
            information2()
        End If
    End Sub

    '________________________________________________________________________
    'signalez

    Sub signalez(liste As ListBox, catégorie As String)
        If liste.Text <> "" Then
            catsignalez = catégorie
            ' Stored so that Timer10 can retry signalez2 without the list.
            nomsignalez = liste.Text
            signalez2()
        End If
    End Sub

    ''' <summary>
    ''' Prévient l'administrateur par mail; si le serveur de courrier refuse l'envoi, le message le dit, sinon Timer10 réessaie.
    ''' </summary>
    Sub signalez2()
        Try
            ' Without compteco, the report is still sent, with an empty user name.
            Dim utilisateur As String = ""
            If File.Exists(compteco) Then
                utilisateur = File.ReadAllLines(compteco)(0)
            End If
            Dim mymail As New System.Net.Mail.MailMessage
            Dim mailsmtp As New System.Net.Mail.SmtpClient("mail48.lwspanel.com")
            Dim monmessage As String = "La playlist: " & nomsignalez & " (catégorie: " & catsignalez & ") a été signalez par: " & utilisateur
            mymail.From = New System.Net.Mail.MailAddress("noreply@player.example") ' envoyeur 
            mymail.To.Add("contact@player.example")                                ' destinataire
            mymail.Subject = "Playlist signalez"                                  ' objet du mEssage
            mymail.Body = monmessage                                              ' Corps du message
            ' The string port is converted to an integer. With EnableSsl on port 587, the client
            ' upgrades the connection with STARTTLS before sending the credentials.
            mailsmtp.Port = "587"
            mailsmtp.Credentials = New System.Net.NetworkCredential("noreply@player.example", My.Settings.passlecteur)
            mailsmtp.EnableSsl = True
            mailsmtp.Send(mymail)
            MsgBox("La playlist: " & nomsignalez & " a bien été signalez", MsgBoxStyle.Information)
        Catch ex As Mail.SmtpException
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Catch ex As Exception
            Timer10.Start()
        End Try
    End Sub

    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        Timer10.Stop()
        signalez2()
    End Sub

    Private Sub SignalezLaPlaylistSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SignalezLaPlaylistSelectionnezToolStripMenuItem.Click
        signalez(ListBox1, "autre")
    End Sub

    Private Sub SignalezLaPlaylistSelectionnezToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SignalezLaPlaylistSelectionnezToolStripMenuItem1.Click
        signalez(ListBox2, "classique")
    End Sub

    Private Sub SignalezLaPlaylistSelectionnezToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SignalezLaPlaylistSelectionnezToolStripMenuItem2.Click
        signalez(ListBox3, "jazz")
    End Sub

    Private Sub SignalezLaPlaylistSelectionnezToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles SignalezLaPlaylistSelectionnezToolStripMenuItem3.Click
        signalez(ListBox4, "rap")
    End Sub

    Private Sub SignalezLaPlaylistSelectionnezToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles SignalezLaPlaylistSelectionnezToolStripMenuItem4.Click
        signalez(ListBox5, "youtube")
    End Sub

    Private Sub SignalezLaPlaylistSelectionnezToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles SignalezLaPlaylistSelectionnezToolStripMenuItem5.Click
        signalez(ListBox6, "libre de droit")
    End Sub

    '________________________________________________________________________
    'suppression

    ''' <summary>
    ''' Supprime les fichiers d'un dossier du serveur puis le dossier.
    ''' </summary>
    Sub supprimerdossier(adresse As String)
        ' Names are collected and the listing closed before any delete request is sent, so no
        ' delete runs while the listing response is still open.
        Dim fichiers As New List(Of String)
        ' There is no Try here: a failed request propagates to the caller, which retries the whole
        ' folder. On a retry, the new listing holds only the files not yet deleted.
        Dim request As FtpWebRequest = WebRequest.Create(adresse)
        request.Credentials = New NetworkCredential("brirono", passftp)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        Dim reader As New StreamReader(request.GetResponse().GetResponseStream())
        Dim ligne As String = reader.ReadLine()
        While ligne IsNot Nothing
            fichiers.Add(ligne)
            ligne = reader.ReadLine()
        End While
        reader.Close()
        ' Only plain files are expected inside. adresse must end with "/" so each name appends as
        ' a child path, for example ".../jazz/Ma liste/" & "info.txt".
        For Each fichier In fichiers
            Dim rq As FtpWebRequest = WebRequest.Create(adresse & fichier)
            rq.Credentials = New NetworkCredential("brirono", passftp)
            rq.Method = WebRequestMethods.Ftp.DeleteFile
            rq.GetResponse().Close()
        Next
        ' RemoveDirectory succeeds only once the folder is empty, which is why the files are
        ' deleted first.
        Dim ditr As FtpWebRequest = WebRequest.Create(adresse)
        ditr.Credentials = New NetworkCredential("brirono", passftp)
        ditr.Method = WebRequestMethods.Ftp.RemoveDirectory
        ditr.GetResponse().Close()
    End Sub

    ''' <summary>
    ''' Administrateur: supprime une playlist du store et le dossier de son propriétaire.
    ''' Étapes supprimer2 (propriétaire), supprimer3 (la playlist), supprimer4 (le dossier du
    ''' propriétaire); Timer11, Timer12 et Timer13 les réessaient.
    ''' </summary>
    Sub supprimer(liste As ListBox, catégorie As String)
        If liste.Text <> "" Then
            Dim m As MsgBoxResult
            m = MsgBox("Voulez-vous vraiment supprimer la playlist: " & liste.Text & " du store ?", MsgBoxStyle.YesNo)
            ' Only Yes starts the chain; No changes nothing.
            If m = MsgBoxResult.Yes Then
                catsupprimer = catégorie
                nomsupprimer = liste.Text
                supprimer2()
            End If
        End If
    End Sub

    Sub supprimer2()
        Try
            Dim web As New WebClient
            ' The owner must be read now, because supprimer3 deletes info.txt together with the
            ' rest of the folder.
            propriétaire = web.DownloadString(ipsite & "playlist/" & catsupprimer & "/" & nomsupprimer & "/info.txt").Trim()
            ' Each step calls the next only on success, and a failure restarts that step's own
            ' timer. A retry therefore resumes at the failed step and does not repeat the finished
            ' ones.
            supprimer3()
        Catch ex As Exception
            Timer11.Start()
        End Try
    End Sub

    Sub supprimer3()
        Try
            supprimerdossier(ipserver & "/playlist/" & catsupprimer & "/" & nomsupprimer & "/")
            supprimer4()
        Catch ex As Exception
            Timer12.Start()
        End Try
    End Sub

    Sub supprimer4()
        Try
            ' Rebuilds the "nom - catégorie - catégorie" folder that ListBox8 shows, under the
            ' owner's account: "Ma liste" in jazz gives utilisateur/<propriétaire>/playlist/Ma
            ' liste - catégorie - jazz/. That folder is empty, so RemoveDirectory alone removes
            ' it.
            Dim ditr As FtpWebRequest = WebRequest.Create(ipserver & "/utilisateur/" & propriétaire & "/playlist/" & nomsupprimer & " - catégorie - " & catsupprimer & "/")
            ditr.Credentials = New NetworkCredential("brirono", passftp)
            ditr.Method = WebRequestMethods.Ftp.RemoveDirectory
            ditr.GetResponse().Close()
            MsgBox("La playlist: " & nomsupprimer & " a bien été supprimer du store", MsgBoxStyle.Information)
            ' actualiser reloads every list, so the playlist disappears from its category list and
            ' from ListBox8.
            actualiser()
        Catch ex As Exception
            Timer13.Start()
        End Try
    End Sub

    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick
        Timer11.Stop()
        supprimer2()
    End Sub

    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick
        Timer12.Stop()
        supprimer3()
    End Sub

    Private Sub Timer13_Tick(sender As Object, e As EventArgs) Handles Timer13.Tick
        Timer13.Stop()
        supprimer4()
    End Sub

    Private Sub SupprimerLaPlaylistSelectionnezToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylistSelectionnezToolStripMenuItem.Click
        supprimer(ListBox1, "autre")
    End Sub

    Private Sub SupprimerLaPlaylistSelectionnezToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylistSelectionnezToolStripMenuItem1.Click
        supprimer(ListBox2, "classique")
    End Sub

    Private Sub SupprimerLaPlaylistSelectionnezToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylistSelectionnezToolStripMenuItem2.Click
        supprimer(ListBox3, "jazz")
    End Sub

    Private Sub SupprimerLaPlaylistSelectionnezToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylistSelectionnezToolStripMenuItem3.Click
        supprimer(ListBox4, "rap")
    End Sub

    Private Sub SupprimerLaPlaylistSelectionnezToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylistSelectionnezToolStripMenuItem4.Click
        supprimer(ListBox5, "youtube")
    End Sub

    Private Sub SupprimerLaPlaylistSelectionnezToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylistSelectionnezToolStripMenuItem5.Click
        supprimer(ListBox6, "libre de droit")
    End Sub

    ''' <summary>
    ''' Supprime du store une playlist mise en ligne par ce compte (ListBox8), puis son dossier
    ''' dans utilisateur/&lt;compte&gt;/playlist/; Timer14 et Timer15 réessaient.
    ''' </summary>
    Private Sub SupprimerLaPlaylisteSelectionnezDuStoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerLaPlaylisteSelectionnezDuStoreToolStripMenuItem.Click
        ' Same confirm-then-chain pattern as supprimer, but the owner is the connected account, so
        ' info.txt does not need to be read.
        If ListBox8.Text <> "" Then
            Dim m As MsgBoxResult
            m = MsgBox("Voulez-vous vraiment supprimer la playlist: " & ListBox8.Text & " du store ?", MsgBoxStyle.YesNo)
            If m = MsgBoxResult.Yes Then
                ' Same split as the information item: parties(0) is the name and parties(1) the
                ' category.
                Dim parties() As String = ListBox8.Text.Split(New String() {" - catégorie - "}, StringSplitOptions.None)
                nommaplaylist = parties(0)
                catmaplaylist = parties(1)
                supprimermaplaylist()
            End If
        End If
    End Sub

    Sub supprimermaplaylist()
        Try
            ' The store folder is deleted first. If that fails, Timer14 retries it and the account
            ' folder stays, so ListBox8 still lists the playlist.
            supprimerdossier(ipserver & "/playlist/" & catmaplaylist & "/" & nommaplaylist & "/")
            supprimermaplaylist2()
        Catch ex As Exception
            Timer14.Start()
        End Try
    End Sub

    Sub supprimermaplaylist2()
        Try
            ' The account is read from compteco again on each attempt. A failure here, like a
            ' failed RemoveDirectory, restarts Timer15.
            Dim lines As String() = File.ReadAllLines(compteco)
            Dim ditr As FtpWebRequest = WebRequest.Create(ipserver & "/utilisateur/" & lines(0) & "/playlist/" & nommaplaylist & " - catégorie - " & catmaplaylist & "/")
            ditr.Credentials = New NetworkCredential("brirono", passftp)
            ditr.Method = WebRequestMethods.Ftp.RemoveDirectory
            ditr.GetResponse().Close()
            MsgBox("La playlist: " & nommaplaylist & " a bien été supprimer du store", MsgBoxStyle.Information)
            actualiser()
        Catch ex As Exception
            Timer15.Start()
        End Try
    End Sub

    Private Sub Timer14_Tick(sender As Object, e As EventArgs) Handles Timer14.Tick
        Timer14.Stop()
        supprimermaplaylist()
    End Sub

    Private Sub Timer15_Tick(sender As Object, e As EventArgs) Handles Timer15.Tick
        Timer15.Stop()
        supprimermaplaylist2()
    End Sub

    '________________________________________________________________________
    'mise en ligne

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' ShowDialog blocks until that form closes, so the refresh sees whatever it put online.
        Form192.ShowDialog()
        actualiser()
    End Sub
End Class
