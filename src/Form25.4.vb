Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports WMPLib

Partial Public Class Form25
    Inherits System.Windows.Forms.Form

    'les catégories dans l'ordre des onglets: TabPage1 (ListBox1) à TabPage7 (ListBox7)
    'sur le serveur: Musique/<catégorie>/<titre>/ avec <titre>.mp3, publier.txt et url.txt
    Dim catégories() As String = {"Autre", "Rap", "Classique", "Pop", "Youtube", "Jazz", "Libre de droit"}
    ''' <summary>
    ''' Holds the volume while the minus and plus pictures step it by one.
    ''' </summary>
    Dim volumep As Integer
    ''' <summary>
    ''' nomdl, urldl and dossierdl are kept between télécharger, the Timer2 retry and the download
    ''' events, so each of them works on the same title, URL and folder.
    ''' </summary>
    Dim nomdl As String = ""
    Dim urldl As String = ""
    Dim dossierdl As String = ""

    ''' <summary>
    ''' Index i matches catégories and the tab order. For example, 0 gives ListBox1 for "Autre" and
    ''' 6 gives ListBox7 for "Libre de droit". An index outside 0 to 6 throws.
    ''' </summary>
    Function listecatégorie(ByVal i As Integer) As ListBox
        Dim listes() As ListBox = {ListBox1, ListBox2, ListBox3, ListBox4, ListBox5, ListBox6, ListBox7}
        Return listes(i)
    End Function

    ''' <summary>
    ''' Liste les musiques de chaque catégorie du serveur et les titres de la recherche (Musique/find).
    ''' </summary>
    Public Sub ftp()
        ' A single Try covers every request. A failure on one category stops the loop, leaving the
        ' earlier lists filled and the search list empty, then shows the server-unavailable
        ' message. ftp only adds items, so actualiser clears the lists before calling it.
        Try
            For i As Integer = 0 To catégories.Length - 1
                ' Listing a category folder returns one title folder name per line.
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "Musique/" & catégories(i) & "/"), FtpWebRequest)
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.ListDirectory

                ' Lines are read until ReadLine returns Nothing, which marks the end of the
                ' listing.
                Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
                Dim line As String = reader.ReadLine()
                Do Until line Is Nothing
                    listecatégorie(i).Items.Add(line)
                    line = reader.ReadLine()
                Loop
                reader.Close()
            Next

            'la recherche: un fichier <titre>.txt par musique dans Musique/find
            Dim requestf As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "Musique/find/"), FtpWebRequest)
            requestf.Credentials = New NetworkCredential("ftpuser", passftp)
            requestf.Method = WebRequestMethods.Ftp.ListDirectory

            Dim readerf = New StreamReader(requestf.GetResponse().GetResponseStream())
            Dim linef As String = readerf.ReadLine()
            Do Until linef Is Nothing
                ' Every ".txt" in the name is removed, so the search list shows bare titles.
                ComboBox1.Items.Add(linef.Replace(".txt", ""))
                linef = readerf.ReadLine()
            Loop
            readerf.Close()
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Les musiques mises en ligne par l'utilisateur: utilisateur/<compte>/musique/<titre> - <catégorie>/
    ''' </summary>
    Sub mesmusiques()
        ' The list is cleared first. Any failure, such as an account with no musique folder,
        ' leaves it empty without a message.
        ListBox8.Items.Clear()
        Try
            Dim request As FtpWebRequest = DirectCast(WebRequest.Create(ipserver & "utilisateur/" & nomutilisateur & "/musique/"), FtpWebRequest)
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory

            Dim reader = New StreamReader(request.GetResponse().GetResponseStream())
            Dim line As String = reader.ReadLine()
            Do Until line Is Nothing
                ListBox8.Items.Add(line)
                line = reader.ReadLine()
            Loop
            reader.Close()
        Catch ex As Exception
            'aucune musique mise en ligne
        End Try
    End Sub

    ''' <summary>
    ''' Le compte connecté: les administrateurs (utilisateur/<compte>/admin.txt) peuvent supprimer une musique.
    ''' </summary>
    Public Sub vérifico()
        Try
            Dim declara2 As New WebClient
            Dim res As String
            ' Only whether the download succeeds matters; its content is not used. Any exception,
            ' whether a missing file or a network error, hides the delete item.
            res = declara2.DownloadString(ipsite & "utilisateur/" & nomutilisateur & "/admin.txt")
            SupprimerToolStripMenuItem.Visible = True
        Catch ex As Exception
            SupprimerToolStripMenuItem.Visible = False
        End Try

        ' Both lists are filled after the admin check.
        ftp()
        mesmusiques()
    End Sub

    ''' <summary>
    ''' The seven category lists and the search box are cleared because ftp only appends. The user's
    ''' own uploads are listed again only when an account name is set.
    ''' </summary>
    Sub actualiser()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ListBox4.Items.Clear()
        ListBox5.Items.Clear()
        ListBox6.Items.Clear()
        ListBox7.Items.Clear()
        ComboBox1.Items.Clear()
        ' This placeholder text is removed by ComboBox1_Click.
        ComboBox1.Text = "Taper ici pour rechercher"
        ftp()
        If nomutilisateur <> "" Then
            mesmusiques()
        End If
    End Sub

    ''' <summary>
    ''' Après une suppression: la musique qui jouait n'existe plus, le lecteur est vidé puis les listes relues.
    ''' </summary>
    Public Sub ftpa()
        ' Stopping and clearing the playlist empties the player before the lists are read again.
        ' The play picture, title and labels go back to their idle state.
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        PictureBox1.Show()
        PictureBox2.Hide()
        Me.Text = "Musique streaming"
        Label5.Text = ""
        Label7.Text = ""
        actualiser()
    End Sub

    Private Sub ActualiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem.Click
        actualiser()
    End Sub

    Private Sub SupprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerToolStripMenuItem.Click
        srupperadmin()
    End Sub

    '________________________________________________________________________
    'lecture

    Sub jouer(ByVal i As Integer)
        ' Empty list text means no selection, so a click on an empty area plays nothing. The
        ' stream URL uses the same relative path under ipsite that misenligne uploads to under
        ' ipserver: Musique/<catégorie>/<titre>/<titre>.mp3.
        If listecatégorie(i).Text <> "" Then
            Dim titre As String = listecatégorie(i).SelectedItem
            AxWindowsMediaPlayer1.URL = ipsite & "Musique/" & catégories(i) & "/" & titre & "/" & titre & ".mp3"
            Me.Text = "Musique streaming: " & titre
            Label5.Text = titre
            Label7.Text = catégories(i)
            PictureBox1.Hide()
            PictureBox2.Show()
        End If
    End Sub

    'une musique donnée par son titre et sa catégorie (recherche, mes musiques)
    Sub jouertitre(ByVal titre As String, ByVal catégorie As String)
        ' A category missing from catégories gives -1, and nothing happens. Otherwise the matching
        ' tab is opened, the title is selected in its list and jouer plays it.
        Dim i As Integer = Array.IndexOf(catégories, catégorie)
        If i >= 0 Then
            TabControl1.SelectedIndex = i
            listecatégorie(i).SelectedItem = titre
            jouer(i)
        End If
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        jouer(0)
    End Sub

    Private Sub ListBox2_Click(sender As Object, e As EventArgs) Handles ListBox2.Click
        jouer(1)
    End Sub

    Private Sub ListBox3_Click(sender As Object, e As EventArgs) Handles ListBox3.Click
        jouer(2)
    End Sub

    Private Sub ListBox4_Click(sender As Object, e As EventArgs) Handles ListBox4.Click
        jouer(3)
    End Sub

    Private Sub ListBox5_Click(sender As Object, e As EventArgs) Handles ListBox5.Click
        jouer(4)
    End Sub

    Private Sub ListBox6_Click(sender As Object, e As EventArgs) Handles ListBox6.Click
        jouer(5)
    End Sub

    Private Sub ListBox7_Click(sender As Object, e As EventArgs) Handles ListBox7.Click
        jouer(6)
    End Sub

    Private Sub ListBox8_Click(sender As Object, e As EventArgs) Handles ListBox8.Click
        If ListBox8.Text <> "" Then
            'les dossiers sont nommés "<titre> - <catégorie>"
            Dim nom As String = ListBox8.SelectedItem
            ' Splitting on the last " - " keeps dashes inside the title. For example, "A - B -
            ' Rap" gives the title "A - B" and the category "Rap". p > 0 requires a non-empty
            ' title.
            Dim p As Integer = nom.LastIndexOf(" - ")
            If p > 0 Then
                jouertitre(nom.Substring(0, p), nom.Substring(p + 3))
            End If
        End If
    End Sub

    Sub play()
        ' Playback resumes only from paused or stopped; in any other state the click does nothing.
        ' PictureBox1 is the play picture and PictureBox2 the pause picture, and one is shown
        ' while the other is hidden.
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PictureBox1.Hide()
            PictureBox2.Show()
        End If
    End Sub

    Sub pause()
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PictureBox1.Show()
            PictureBox2.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Unlike play and pause, stope does not check the state, so it can be called at any time.
    ''' </summary>
    Sub stope()
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        PictureBox1.Show()
        PictureBox2.Hide()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        play()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        pause()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        stope()
    End Sub

    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' The player's status text is shown on every state change. When a track ends, the play
        ' picture comes back.
        Label11.Text = AxWindowsMediaPlayer1.status
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsMediaEnded Then
            PictureBox1.Show()
            PictureBox2.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The slider counts whole seconds, and its Maximum is the duration plus one. For example, a
    ''' 200.4 s track gives Maximum 201.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            GunaMetroTrackBar1.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
            Label1.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
            Label2.Text = AxWindowsMediaPlayer1.currentMedia.durationString
            Label9.Text = AxWindowsMediaPlayer1.currentMedia.durationString
        Else
            ' When nothing is playing or paused, only the slider and the elapsed time are reset;
            ' the duration labels keep their last value.
            GunaMetroTrackBar1.Value = 0
            Label1.Text = "00:00"
        End If
    End Sub

    ''' <summary>
    ''' Dragging seeks to the slider value in seconds. This works only while playing or paused;
    ''' otherwise the slider snaps back to 0.
    ''' </summary>
    Private Sub GunaMetroTrackBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles GunaMetroTrackBar1.Scroll
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = GunaMetroTrackBar1.Value
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
        Else
            GunaMetroTrackBar1.Value = 0
        End If
    End Sub

    '________________________________________________________________________
    'volume

    Private Sub GunaTrackBar1_Scroll(sender As Object, e As EventArgs) Handles GunaTrackBar1.Scroll
        ' PictureBox6, the mute indicator, is shown exactly when the volume is 0.
        AxWindowsMediaPlayer1.settings.volume = GunaTrackBar1.Value
        Label3.Text = AxWindowsMediaPlayer1.settings.volume & "%"
        If AxWindowsMediaPlayer1.settings.volume = 0 Then
            PictureBox6.Show()
        Else
            PictureBox6.Hide()
        End If
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        ' The volume is copied through a string into the Integer field, lowered by one and sent
        ' back. The slider and label then read the player's volume, not volumep.
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString
        volumep -= 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        GunaTrackBar1.Value = AxWindowsMediaPlayer1.settings.volume
        Label3.Text = AxWindowsMediaPlayer1.settings.volume & "%"
        If AxWindowsMediaPlayer1.settings.volume = 0 Then
            PictureBox6.Show()
        End If
    End Sub

    ''' <summary>
    ''' The plus step always hides the mute indicator.
    ''' </summary>
    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString
        volumep += 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        GunaTrackBar1.Value = AxWindowsMediaPlayer1.settings.volume
        Label3.Text = AxWindowsMediaPlayer1.settings.volume & "%"
        PictureBox6.Hide()
    End Sub

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        ' Mute silences the player but leaves settings.volume unchanged, so unmuting restores the
        ' previous level.
        AxWindowsMediaPlayer1.settings.mute = True
        PictureBox6.Show()
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        ' Unmuting at volume 0 raises it to 1, so sound is heard and the hidden indicator stays
        ' consistent with the slider.
        AxWindowsMediaPlayer1.settings.mute = False
        If AxWindowsMediaPlayer1.settings.volume = 0 Then
            AxWindowsMediaPlayer1.settings.volume = 1
        End If
        GunaTrackBar1.Value = AxWindowsMediaPlayer1.settings.volume
        Label3.Text = AxWindowsMediaPlayer1.settings.volume & "%"
        PictureBox6.Hide()
    End Sub

    '________________________________________________________________________
    'recherche

    Private Sub ComboBox1_Click(sender As Object, e As EventArgs) Handles ComboBox1.Click
        ' The placeholder text is removed on click so typing starts in an empty box.
        If ComboBox1.Text = "Taper ici pour rechercher" Then
            ComboBox1.Text = ""
        End If
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Musique/find/<titre>.txt holds the category on its first line. Splitting on LF and
        ' trimming removes a trailing CR, so "Rap" + CR + LF gives "Rap". Any download error is
        ' reported as the music not being found.
        If ComboBox1.SelectedItem IsNot Nothing Then
            Try
                'Musique/find/<titre>.txt: la catégorie de la musique en première ligne
                Dim client As New WebClient
                Dim contenue As String = client.DownloadString(ipsite & "Musique/find/" & ComboBox1.SelectedItem & ".txt")
                Dim catégorie As String = contenue.Split(ControlChars.Lf)(0).Trim()
                jouertitre(ComboBox1.SelectedItem, catégorie)
            Catch ex As Exception
                MsgBox("La musique: " & ComboBox1.SelectedItem & " est introuvable", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    '________________________________________________________________________
    'téléchargement de la musique sélectionnée

    Sub télécharger()
        ' The download follows the open tab. With nothing selected in that tab's list, only a
        ' message is shown.
        Dim i As Integer = TabControl1.SelectedIndex
        If listecatégorie(i).Text = "" Then
            MsgBox("Merci de sélectionner une musique", MsgBoxStyle.Information)
        Else
            If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
                ' Title, URL and folder are stored in fields before starting, so
                ' lançertéléchargement and its retries need no arguments.
                nomdl = listecatégorie(i).SelectedItem
                urldl = ipsite & "Musique/" & catégories(i) & "/" & nomdl & "/" & nomdl & ".mp3"
                dossierdl = FolderBrowserDialog1.SelectedPath
                lançertéléchargement()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The download picture and menu item stay disabled until DownloadFileCompleted turns them back
    ''' on. Assigning a new WebClient to téléchargerfr attaches the Handles event handlers to it.
    ''' The returned task is not awaited, so errors during the transfer arrive in e.Error, while an
    ''' exception thrown when starting is handed to Timer2 for a retry.
    ''' </summary>
    Sub lançertéléchargement()
        Try
            ProgressBar1.Value = 0
            ProgressBar1.Show()
            PictureBox7.Enabled = False
            ToolStripMenuItem1.Enabled = False
            téléchargerfr = New WebClient
            téléchargerfr.DownloadFileTaskAsync(New Uri(urldl), dossierdl & "\" & nomdl & ".mp3")
        Catch ex As Exception
            Timer2.Start()
        End Try
    End Sub

    ''' <summary>
    ''' The timer is stopped first, so each failure triggers a single retry. A retry that fails
    ''' again starts the timer again.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        lançertéléchargement()
    End Sub

    Private Sub téléchargerfr_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged
        Dim DLSize As String = func_RoundTaille(e.BytesReceived)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToReceive)
        ProgressBar1.Value = e.ProgressPercentage
        Me.Text = "Téléchargement: " & nomdl & " " & DLSize & " / " & FileSize
    End Sub

    ''' <summary>
    ''' The interface is restored whatever the outcome, and e.Error alone decides which message is
    ''' shown.
    ''' </summary>
    Private Sub téléchargerfr_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted
        ProgressBar1.Hide()
        ProgressBar1.Value = 0
        PictureBox7.Enabled = True
        ToolStripMenuItem1.Enabled = True
        Me.Text = "Musique streaming"
        If e.Error Is Nothing Then
            MsgBox("La musique: " & nomdl & " a bien été téléchargée dans: " & dossierdl, MsgBoxStyle.Information)
        Else
            MsgBox("Le téléchargement de la musique: " & nomdl & " a échoué", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        télécharger()
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        télécharger()
    End Sub

    '________________________________________________________________________
    'mise en ligne d'une musique dans la catégorie de l'onglet ouvert

    Sub créerdossier(ByVal adresse As String)
        ' Any MakeDirectory error is ignored, so an existing folder does not stop the upload. A
        ' real failure shows up at the next UploadFile.
        Try
            Dim request2 As FtpWebRequest ' creer un dossier
            request2 = WebRequest.Create(adresse)
            request2.Credentials = New NetworkCredential("ftpuser", passftp)
            request2.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim WRResponse1 As FtpWebResponse = request2.GetResponse()
            WRResponse1.Close()
        Catch ex As Exception
            'le dossier existe déjà
        End Try
    End Sub

    ''' <summary>
    ''' The upload goes into the category of the open tab, and the title is the file name without
    ''' its extension.
    ''' </summary>
    Sub misenligne()
        Dim o As New OpenFileDialog
        o.Filter = "musique|*.mp3"
        If o.ShowDialog = DialogResult.OK Then
            Dim i As Integer = TabControl1.SelectedIndex
            Dim titre As String = Path.GetFileNameWithoutExtension(o.FileName)
            Dim Result = MsgBox("Voulez-vous mettre en ligne la musique: " & titre & " dans la catégorie: " & catégories(i) & " ?", MsgBoxStyle.YesNo)
            If Result = vbYes Then
                Try
                    Dim dossier As String = ipserver & "Musique/" & catégories(i) & "/" & titre & "/"
                    Dim dossieruser As String = ipserver & "utilisateur/" & nomutilisateur & "/musique/" & titre & " - " & catégories(i) & "/"

                    ' Three small files are written in repertoire, then uploaded and deleted:
                    ' publier.txt holds the uploader's account, url.txt the category folder URL,
                    ' and find.txt the category name that the search reads.
                    Dim sw As New StreamWriter(repertoire + "publier.txt")
                    sw.WriteLine(nomutilisateur)
                    sw.Close()
                    Dim sw2 As New StreamWriter(repertoire + "url.txt")
                    sw2.WriteLine(dossier)
                    sw2.Close()
                    Dim sw3 As New StreamWriter(repertoire + "find.txt")
                    sw3.WriteLine(catégories(i))
                    sw3.Close()

                    Me.Text = "Mise en ligne: " & titre
                    Me.Cursor = Cursors.WaitCursor

                    Dim client As New WebClient
                    client.Credentials = New NetworkCredential("ftpuser", passftp)

                    ' Each folder is created before files are uploaded into it, and the user's
                    ' musique folder before its subfolder. The music folder gets the mp3,
                    ' publier.txt and url.txt. The user folder "<titre> - <catégorie>", which
                    ' ListBox8_Click splits, gets url.txt. The search index gets find.txt.
                    créerdossier(dossier)
                    client.UploadFile(dossier & titre & ".mp3", o.FileName)
                    client.UploadFile(dossier & "publier.txt", repertoire + "publier.txt")
                    client.UploadFile(dossier & "url.txt", repertoire + "url.txt")

                    créerdossier(ipserver & "utilisateur/" & nomutilisateur & "/musique/")
                    créerdossier(dossieruser)
                    client.UploadFile(dossieruser & "url.txt", repertoire + "url.txt")

                    client.UploadFile(ipserver & "Musique/find/" & titre & ".txt", repertoire + "find.txt")

                    File.Delete(repertoire + "publier.txt")
                    File.Delete(repertoire + "url.txt")
                    File.Delete(repertoire + "find.txt")
                    Me.Cursor = Cursors.Default
                    Me.Text = "Musique streaming"

                    MsgBox("La musique: " & titre & " a bien été mise en ligne", MsgBoxStyle.Information)
                    ' The lists are read again so the new title appears.
                    actualiser()
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Text = "Musique streaming"
                    MsgBox("La mise en ligne de la musique: " & titre & " a échoué", MsgBoxStyle.Critical)
                End Try
            Else
                MsgBox("action annuler", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub MisEnLigneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MisEnLigneToolStripMenuItem.Click
        misenligne()
    End Sub

    '________________________________________________________________________
    'menus et fenêtre

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click
        'Form38 remet la musique en lecture à sa fermeture quand opentomusique = 1
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            pause()
            Form38.opentomusique = 1
        End If
        Form38.WebView21.Source = New Uri("https://homepage.example/", UriKind.Absolute)
        ' ShowDialog blocks here until Form38 is closed.
        Form38.ShowDialog()
    End Sub

    Private Sub OuvrirLesOptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirLesOptionToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    Private Sub QuitterMusiqueStreamingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterMusiqueStreamingToolStripMenuItem.Click
        ' Playback is stopped and this form is only hidden, so its lists and state remain for the
        ' next time it is shown.
        stope()
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub ToutQuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToutQuitterToolStripMenuItem.Click
        ' Close runs Form25_Closing, which may still cancel it.
        Form1.NotifyIcon1.Visible = False
        Me.Close()
    End Sub

    Private Sub MinimiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimiserToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The checks run in order. A backup in progress (BCstart = 1) blocks closing, as does an
    ''' update download (misdlno = 1). An open chat cancels the close and offers to close the chat.
    ''' Otherwise the exit is confirmed according to settings1.
    ''' </summary>
    Private Sub Form25_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Dim lines As String()
        lines = System.IO.File.ReadAllLines(settings1)
        If BCstart = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours merci de patienter...", MsgBoxStyle.Critical)
        Else
            If misdlno = 1 Then
                e.Cancel = True
                MsgBox("Une mise à jour est en cours de téléchargement" & vbCrLf & "merci de patienter", MsgBoxStyle.Exclamation)
            Else
                If opentchat = 1 Then
                    MsgBox("Merci de fermer le tchat", MsgBoxStyle.Information)
                    e.Cancel = True
                    Dim answ As MsgBoxResult = MsgBox("Voulez-vous fermer le tchat ?", MsgBoxStyle.YesNo)
                    If answ = MsgBoxResult.Yes Then
                        tchat.Close()
                        ' After the chat is closed, Me.Close runs this handler again from the
                        ' start.
                        Me.Close()
                    Else
                        tchat.WindowState = FormWindowState.Normal
                        ' Setting TopMost and then clearing it brings the chat window to the front
                        ' without keeping it on top.
                        tchat.TopMost = True
                        tchat.TopMost = False
                    End If
                Else
                    ' lines(4) is the fifth line of settings1. A value of 1 asks for confirmation
                    ' before quitting; any other value quits directly.
                    If lines(4) = 1 Then
                        Dim empty As MsgBoxResult
                        empty = MsgBox("Voulez-vous vraiment quitter ?", MsgBoxStyle.YesNo)
                        If empty = MsgBoxResult.Yes Then
                            ' On every accepted exit, 0 is written to the lançer file, the tray
                            ' icon is hidden and fermature is shown.
                            Dim f As New StreamWriter(lançer)
                            f.WriteLine(0)
                            f.Close()
                            Form1.NotifyIcon1.Visible = False
                            fermature.Show()
                        Else
                            e.Cancel = True
                        End If
                    Else
                        Dim f As New StreamWriter(lançer)
                        f.WriteLine(0)
                        f.Close()
                        Form1.NotifyIcon1.Visible = False
                        fermature.Show()
                    End If
                End If
            End If
        End If
    End Sub

End Class
