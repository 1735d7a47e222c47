' Runs the main player window's event handlers: files dropped on two picture boxes, menu commands
' that open dialogs or switch to other forms, online features guarded by network checks, and two
' timers. AxWindowsMediaPlayer1 is the main player that every handler stops, clears or queries.
' AxWindowsMediaPlayer2 is only a muted, paused helper that a dropped video is loaded into so its
' media name can be read. Settings are not cached: each handler rereads its text file (parental
' options, notification switch, marker threshold, start page) when the event fires, so edits to
' those files take effect on the next event.
Imports System.IO
Imports System.Net

Imports System.Threading
Imports GoogleCast
Imports GoogleCast.Channels
Imports GoogleCast.Models.Media
Imports GoogleCast.Models.Receiver
Imports QRCoder
Imports System.Drawing
Imports System.Drawing.Imaging
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "import de page"
    ''' <summary>
    ''' Chooses the history dialog from the parental-control options file. Its fourth line (index 3)
    ''' decides: when it reads 1, Form24 opens with opt set to 2 first so that form can see which
    ''' action asked for it; any other value opens Form29 directly.
    ''' </summary>
    Private Sub HistoriqueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoriqueToolStripMenuItem.Click
        ' The options file must have at least four lines, or indexing sr(3) throws; the string is
        ' compared numerically with 1 through VB's implicit conversion.
        Dim sr() As String = IO.File.ReadAllLines(optioncontrleparantal) 'Récupérer les options du contrôle parentale
        If sr(3) = 1 Then
            Form24.opt = 2
            Form24.ShowDialog()
        Else
            Form29.ShowDialog()
        End If
    End Sub
#End Region

#Region "Drag&drop"
    '########################DRAG ET DROP#########################
    'image 1
    Private Sub PictureBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragEnter
        ' Only the first path of a multi-file drag is checked. EndsWith is case-sensitive here, so
        ' only the listed casings are accepted: "film.MKV" or "song.MP3" is refused, while
        ' "film.AVI" and "film.MP4" are allowed.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim first As String = e.Data.GetData(DataFormats.FileDrop)(0) 'On le récupère et le stocke dans une string
            If first.EndsWith(".mp4") Or first.EndsWith(".mkv") Or first.EndsWith(".avi") Or first.EndsWith(".mov") Or
                    first.EndsWith(".wmv") Or first.EndsWith(".ts") Or first.EndsWith(".m4v") Or first.EndsWith(".AVI") Or
                first.EndsWith(".MP4") Or first.EndsWith(".mp3") Then
                e.Effect = DragDropEffects.All 'si le fichier correspond à l'un des formats, le glisser déposer est autorisé
            Else
                e.Effect = DragDropEffects.None 'sinon il est refuser
            End If
        End If
    End Sub

    'drag sur l'image 1
    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        ' The favourites menu item is enabled on any drop, even when the file later proves
        ' incompatible.
        AjoutéAuFavorisToolStripMenuItem.Enabled = True

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Like the DragEnter check, only the first dropped file is used; any others are
            ' ignored.
            Dim first As String = e.Data.GetData(DataFormats.FileDrop)(0) 'On le récupère et le stocke dans une string
            ' Audio is handled first and directly: setting URL starts playback in the main player
            ' without going through ouvrir() or the marker lookup.
            If first.EndsWith(".mp3") Then
                '###########################################################################################
                '###############################    MUSIQUE     ############################################
                '###########################################################################################
                AxWindowsMediaPlayer1.URL = first
                TextBox1.Text = AxWindowsMediaPlayer1.URL
                ' Switches the picture-box buttons to their playing layout, with PictureBox1
                ' hidden and PictureBox2 shown, so a later drop lands on PictureBox2's handler.
                PictureBox7.Hide()
                PictureBox2.Show()
                PictureBox1.Hide()
                PictureBox4.Show()
                ' Speed, go-to, and full-screen items make no sense for audio and are disabled.
                ' Because plaine2 tests PleinToolStripMenuItem.Enabled, this also makes it leave
                ' full screen for music.
                VitesseToolStripMenuItem.Enabled = False
                AllaiAToolStripMenuItem.Enabled = False
                PictureBox5.Enabled = True
                PictureBox6.Enabled = True
                PictureBox7.Enabled = True
                PleinToolStripMenuItem.Enabled = False
                PauseToolStripMenuItem.Enabled = True
                StopToolStripMenuItem.Enabled = True
                AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                ' The title comes from currentMedia.name, which is read right after URL was set,
                ' so it reflects the dropped file.
                Me.Text = lecteurnom & ": " & AxWindowsMediaPlayer1.currentMedia.name
                noti2()

            ElseIf first.EndsWith(".mp4") Or first.EndsWith(".mkv") Or first.EndsWith(".avi") Or first.EndsWith(".mov") _
               Or first.EndsWith(".wmv") Or first.EndsWith(".ts") Or first.EndsWith(".m4v") Or first.EndsWith(".AVI") _
               Or first.EndsWith(".MP4") Then
                '###########################################################################################
                '###############################    FILM     #############################################
                '###########################################################################################
                'si le fichier correspond à l'un des formats fichiers acceptés :
                OpenFileDialog2.FileName = first 'On met le nom du chemin dans le controle OpenFileDialog
                ' The main player is stopped and its playlist emptied before the new video is
                ' examined, so nothing keeps playing while a choice dialog may be open.
                AxWindowsMediaPlayer1.Ctlcontrols.stop() 'arrete la Window Media player 1
                AxWindowsMediaPlayer1.currentPlaylist.clear() 'supprimer la playlist actuel
                TextBox1.Clear() 'effacer l'url du film actuel
                ' The preview player is muted and paused at once; it only loads the file so its
                ' media name can be read in the next step.
                AxWindowsMediaPlayer2.settings.mute = True '(prévisualisateur)
                AxWindowsMediaPlayer2.URL = OpenFileDialog2.FileName
                AxWindowsMediaPlayer2.Ctlcontrols.pause() 'On met le prévisualistateur en pause
                'créer une variable dans laquelle on indique le nom de l'album (vidéo)
                Dim i As String = AxWindowsMediaPlayer2.currentMedia.name
                'le constructeur demande les string à toucher, on veut vérifier si le fichier existe
                'C'est pourquoi on ajoute un fichier.txt qui a normalement le même nom que la musique ouvert.
                Dim s As String = marqueur & i & ".txt"
                ' A marker file is looked up as marqueur + media name + ".txt". For a media named
                ' "Holiday", the code checks marqueur & "Holiday.txt". If it exists, Form94
                ' handles opening instead of ouvrir().
                If File.Exists(s) Then
                    'on demande à l'utilisateur s'il désire prendre la musique des marqueurs si il en a enregistré.
                    'il le choisir ensuite sur la liste 
                    Form94.ShowDialog()
                    AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                Else
                    'on arrete la musique actuel pour jouer la nouvelle musique
                    AxWindowsMediaPlayer1.Ctlcontrols.stop() 'on efface la musique actuellement jouer
                    AxWindowsMediaPlayer1.currentPlaylist.clear()
                    TextBox1.Clear()
                    ' No saved markers: the video is opened through ouvrir(), which is expected to
                    ' take the path from OpenFileDialog2.FileName set above.
                    ouvrir() 'lancer la focntion pour l'ouverture d'un fichier
                    AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                End If

            Else
                'message d'erreur
                NotifyIcon1.BalloonTipTitle = "Incompatible "
                ' The incompatible-file message uses TextBox3.Text as the file name, not the
                ' dropped path.
                NotifyIcon1.BalloonTipText = "Le fichier: " & TextBox3.Text & "est incompatible avec " & lecteurnom
                NotifyIcon1.ShowBalloonTip(0)
            End If
            ' Style is switched to the editable Simple mode so SelectedText can be blanked, then
            ' restored to DropDownList, which clears the combo box's shown text after every drop.
            ComboBox1.DropDownStyle = ComboBoxStyle.Simple
            ComboBox1.SelectedText = ""
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        End If
    End Sub
    ''' <summary>
    ''' Shows the "now playing" balloon only when the first line of the notification settings file
    ''' is 1; 0 or any other value shows nothing. The file must hold at least one line, or sr(0)
    ''' throws.
    ''' </summary>
    Sub noti2()
        Dim sr() As String = IO.File.ReadAllLines(notification)
        If sr(0) = 1 Then
            notilang2()
        ElseIf sr(0) = 0 Then


        End If
    End Sub
    ''' <summary>
    ''' Builds the balloon from the current media name, so it must run after the player's URL has
    ''' been set.
    ''' </summary>
    Sub notilang2()
        NotifyIcon1.BalloonTipTitle = lecteurnom
        NotifyIcon1.BalloonTipText = "vous écouter: " & AxWindowsMediaPlayer1.currentMedia.name
        NotifyIcon1.ShowBalloonTip(1)
    End Sub
    'image 2
    Private Sub PictureBox2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox2.DragEnter
        ' Unlike PictureBox1's handler, this enables the favourites item as soon as a drag enters,
        ' before the file type is known.
        AjoutéAuFavorisToolStripMenuItem.Enabled = True
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim first As String = e.Data.GetData(DataFormats.FileDrop)(0) 'On le récupère et le stocke dans une string
            'on teste si le fichier correspond
            If first.EndsWith(".mp4") Or first.EndsWith(".mkv") Or first.EndsWith(".avi") Or first.EndsWith(".mov") Or
               first.EndsWith(".wmv") Or first.EndsWith(".ts") Or first.EndsWith(".m4v") Or first.EndsWith(".AVI") _
               Or first.EndsWith(".MP4") Or first.EndsWith(".mp3") Then
                e.Effect = DragDropEffects.All 'si le fichier correspond à l'un des formats, le glisser déposer est autorisé
            Else
                e.Effect = DragDropEffects.None 'sinon il est refuser
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as PictureBox1_DragDrop, with the same format checks, marker lookup, and error
    ''' message, plus Timer25 being started first.
    ''' </summary>
    Private Sub PictureBox2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox2.DragDrop
        ' Timer25 starts before any checks, so it runs even when the dropped file is refused or no
        ' file data is present.
        Timer25.Start()
        AjoutéAuFavorisToolStripMenuItem.Enabled = True
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim first As String = e.Data.GetData(DataFormats.FileDrop)(0) 'On le récupère et le stocke dans une string
            If first.EndsWith(".mp3") Then
                '###########################################################################################
                '###############################    MUSIQUE     ############################################
                '###########################################################################################
                AxWindowsMediaPlayer1.URL = first
                TextBox1.Text = AxWindowsMediaPlayer1.URL
                PictureBox7.Hide()
                PictureBox2.Show()
                PictureBox1.Hide()
                PictureBox4.Show()
                VitesseToolStripMenuItem.Enabled = False
                AllaiAToolStripMenuItem.Enabled = False
                PictureBox5.Enabled = True
                PictureBox6.Enabled = True
                PictureBox7.Enabled = True
                PleinToolStripMenuItem.Enabled = False
                PauseToolStripMenuItem.Enabled = True
                StopToolStripMenuItem.Enabled = True
                AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                Me.Text = lecteurnom & ": " & AxWindowsMediaPlayer1.currentMedia.name
                noti2()

            ElseIf first.EndsWith(".mp4") Or first.EndsWith(".mkv") Or first.EndsWith(".avi") Or first.EndsWith(".mov") _
               Or first.EndsWith(".wmv") Or first.EndsWith(".ts") Or first.EndsWith(".m4v") Or first.EndsWith(".AVI") _
                Or first.EndsWith(".MP4") Then
                '###########################################################################################
                '###############################    FILM     #############################################
                '###########################################################################################
                OpenFileDialog2.FileName = first 'On met le nom du chemin dans le controle OpenFileDialog
                AxWindowsMediaPlayer1.Ctlcontrols.stop() 'arrete la Window Media player 1
                AxWindowsMediaPlayer1.currentPlaylist.clear() 'supprimer la playlist actuel
                TextBox1.Clear() 'effacer l'url du film actuel
                AxWindowsMediaPlayer2.settings.mute = True '(prévisualisateur)
                AxWindowsMediaPlayer2.URL = OpenFileDialog2.FileName
                AxWindowsMediaPlayer2.Ctlcontrols.pause() 'On met le prévisualistateur en pause
                'créer une variable dans laquelle on indique le nom de l'album (vidéo)
                Dim i As String = AxWindowsMediaPlayer2.currentMedia.name
                'le constructeur demande les string à toucher, on veut vérifier si le fichier existe
                'C'est pourquoi on ajoute un fichier.txt qui a normalement le même nom que la musique ouvert.
                Dim s As String = marqueur & i & ".txt"
                If File.Exists(s) Then
                    'on demande à l'utilisateur s'il désire prendre la musique des marqueurs si il en a enregistré.
                    'il le choisir ensuite sur la liste 
                    Form94.ShowDialog()
                    AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                Else
                    'on arrete la musique actuel pour jouer la nouvelle musique
                    AxWindowsMediaPlayer1.Ctlcontrols.stop() 'on efface la musique actuellement jouer
                    AxWindowsMediaPlayer1.currentPlaylist.clear()
                    TextBox1.Clear() 'on efface l'URL de la musique jouer 
                    ouvrir() 'lancer la focntion pour l'ouverture d'un fichier
                    AjoutéUnMarqueurToolStripMenuItem.Enabled = True
                End If
            Else
                'message d'erreur
                NotifyIcon1.BalloonTipTitle = "Incompatible "
                NotifyIcon1.BalloonTipText = "Le fichier: " & TextBox3.Text & "est incompatible avec " & lecteurnom
                NotifyIcon1.ShowBalloonTip(0)
            End If
            ComboBox1.DropDownStyle = ComboBoxStyle.Simple
            ComboBox1.SelectedText = ""
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        End If
    End Sub

    ''' <summary>
    ''' Toggles the main player's full screen from the state of the full-screen menu item. When
    ''' entering full screen it also starts Timer1, Timer2 and Timer3; leaving does not stop them.
    ''' </summary>
    Sub plaine2()
        If PleinToolStripMenuItem.Enabled = True Then
            AxWindowsMediaPlayer1.fullScreen = True
            Timer1.Start()
            Timer2.Start()
            Timer3.Start()
        Else
            AxWindowsMediaPlayer1.fullScreen = False
        End If
    End Sub
#End Region
#Region "Form3"
    ''' <summary>
    ''' Opens the media information dialog modally.
    ''' </summary>
    Private Sub InformationDuMédiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformationDuMédiaToolStripMenuItem.Click
        Form5.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs the update check only after two probes succeed: a ping to a public host, then a
    ''' download of a status text from the program's server. The downloaded text is discarded; only
    ''' the fact that it arrived matters.
    ''' </summary>
    Private Sub MisAJoursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MisAJoursToolStripMenuItem.Click
        Try
            ' Ping throws when there is no usable network, which the outer Catch reports as being
            ' offline. If the ping just returns False, the same message is shown.
            If My.Computer.Network.Ping("www.google.com") Then

                ' A download failure here is reported as the server being unavailable, which is
                ' different from the outer offline message.
                Try
                    Dim client As New WebClient
                    Dim temp As String
                    temp = client.DownloadString("http://statut.serveur-exemple.example/app/server%20temps.txt")
                    ' checkupdate() is reached only when both the ping and the status download
                    ' succeeded.
                    checkupdate()
                Catch ex As Exception
                    MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                End Try
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' A Ping that throws (for example with no network interface) ends up here and shows
            ' the same offline message as a ping returning False.
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the bug-report dialog only if the server status text can be downloaded. Any failure,
    ''' network or server, is reported as being offline. No ping is done first.
    ''' </summary>
    Private Sub BugEtModifycationToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BugEtModifycationToolStripMenuItem1.Click
        Try
            Dim client As New WebClient
            Dim temp As String
            temp = client.DownloadString("http://statut.serveur-exemple.example/app/server%20temps.txt")

            Form18.ShowDialog()
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub AProposDuLecteurToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AProposDuLecteurToolStripMenuItem1.Click
        Form6.ShowDialog()
    End Sub
    ''' <summary>
    ''' Adding a favourite is allowed only while the main player is playing or paused; stopped,
    ''' ready, or any other state shows an information message.
    ''' </summary>
    Private Sub AjoutéAuFavorisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutéAuFavorisToolStripMenuItem.Click
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            Form89.ShowDialog()
        Else
            MsgBox("Vous n'avez rien lancer sur le lecteur", MsgBoxStyle.Information)
        End If

    End Sub
    ''' <summary>
    ''' Shows the favourites window modelessly and disables the main window. The main form stays
    ''' unusable until something re-enables it.
    ''' </summary>
    Private Sub AfficherLesFavorisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLesFavorisToolStripMenuItem.Click
        favoris.Show()
        Me.Enabled = False
    End Sub
    ''' <summary>
    ''' Opens the network-file dialog modally.
    ''' </summary>
    Private Sub OpuvrirUnFichierSurLeRésauxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpuvrirUnFichierSurLeRésauxToolStripMenuItem.Click
        Form34.ShowDialog()

    End Sub
#End Region
    '#####################################################################################################
    '######################              LIGNE     DE     CODE        ###############################
    '#####################################################################################################
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        ' Timer5 stops itself first, so each start gives one run: a marker-count warning, then
        ' possibly the start page.
        Timer5.Stop()
        Dim nombre As Integer = 0

        Dim m As String = marqueur
        ' Counts every file in the marker directory, not only ".txt" marker files. GetFiles throws
        ' if the directory is missing.
        Dim nombretotale As Integer = Directory.GetFiles(m).Length ' Compte le nombre de fichier dans le répertoire
        ' The first line of the threshold file picks the warning level. Only 3, 5, 10, 15, 20, 25,
        ' 30, 35, 40, 45, 50, 55 and 60 are recognised. Any other value, such as 7, gives no
        ' warning.
        Dim nombre2() As String = IO.File.ReadAllLines(marqueurtemp)
        ' Each branch warns when the file count reaches its threshold. The count's string is
        ' converted back to a number for the comparison. Example: threshold file "10" and 12 files
        ' in the directory show "Vous avez: 12 marqueur"; 9 files show nothing.
        If nombre2(0) = 35 Then
            If nombretotale.ToString >= 35 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 3 Then
            If nombretotale.ToString >= 3 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 5 Then
            If nombretotale.ToString >= 5 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 10 Then
            If nombretotale.ToString >= 10 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 15 Then
            If nombretotale.ToString >= 15 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 20 Then
            If nombretotale.ToString >= 20 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 25 Then
            If nombretotale.ToString >= 25 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 30 Then
            If nombretotale.ToString >= 30 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 35 Then
            If nombretotale.ToString >= 35 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 40 Then
            If nombretotale.ToString >= 40 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 45 Then
            If nombretotale.ToString >= 45 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 50 Then
            If nombretotale.ToString >= 50 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 55 Then
            If nombretotale.ToString >= 55 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        ElseIf nombre2(0) = 60 Then
            If nombretotale.ToString >= 60 Then
                NotifyIcon1.BalloonTipTitle = "Marqueur"
                NotifyIcon1.BalloonTipText = "Vous avez: " & nombretotale & " marqueur" & vbNewLine & "pensez à les supprimer"
                NotifyIcon1.ShowBalloonTip(0)
            End If
        Else
        End If

        '-----------------------------------CENTRE D'INFORMATION AU DEMARRAGE ------------------------------------
        'si page information existe--> ouverture bienvenue------------------------------------------------
        Dim page2() As String = IO.File.ReadAllLines(startpage)
        ' The start-page file's first line is compared numerically with 22. Below 22 the Form77
        ' information page opens modally, and 22 or above skips it. The file must have at least
        ' one line.
        If page2(0) < 22 Then
            Timer5.Stop()
            Form77.ShowDialog()

        Else
            Timer5.Stop()
        End If
    End Sub


    ''' <summary>
    ''' Counts down once per tick in the string field min. At "0" it leaves full screen, pauses,
    ''' stops, reloads min from minmax for the next run, and shows Form78. "-1" turns the countdown
    ''' off; any other value is decremented. Example: min "2" becomes "1", then "0", and the pause
    ''' happens on the third tick.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        If min = "0" Then
            AxWindowsMediaPlayer1.fullScreen = False
            pause()
            Timer6.Stop()
            min = minmax
            Form78.ShowDialog()
        ElseIf min = "-1" Then
            Timer6.Stop()
        Else
            ' min is a string, so this converts it to a number, subtracts one, and stores the
            ' result back as text, such as "5" becoming "4".
            min = min - 1
        End If

    End Sub
    ''' <summary>
    ''' Clearing the anchor keeps PictureBox3 at its relative position instead of pinning it to form
    ''' edges when the maximum size changes.
    ''' </summary>
    Private Sub Form1_MaximumSizeChanged(sender As Object, e As EventArgs) Handles Me.MaximumSizeChanged
        PictureBox3.Anchor = AnchorStyles.None
    End Sub
    ''' <summary>
    ''' Selects TabPage20 before ShowDialog so the settings dialog opens on that tab instead of the
    ''' last one used.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form3.ChromeTabcontrol1.SelectedTab = Form3.TabPage20
        Form3.ShowDialog()
    End Sub

    Private Sub DiffuserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiffuserToolStripMenuItem.Click
        diffuser.ShowDialog()
    End Sub
    ''' <summary>
    ''' Resumes only from the paused state; when the player is playing, stopped, or empty, the
    ''' command does nothing.
    ''' </summary>
    Private Sub PlayToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PlayToolStripMenuItem1.Click
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            play()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Opens online films when the server is reachable and its status text is not 1. Status 1, a
    ''' failed download, or a thrown ping each offer the offline film list (Form71) instead. A ping
    ''' that simply returns False shows only the offline message, with no offline offer.
    ''' </summary>
    Private Sub FilmStreamingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FilmStreamingToolStripMenuItem.Click
        Try

            If My.Computer.Network.Ping("www.google.com") Then

                Try
                    Dim client As New WebClient
                    Dim temp As String
                    temp = client.DownloadString("http://statut.serveur-exemple.example/app/server%20temps.txt")
                    ' The status text is compared numerically with 1. Text that cannot be
                    ' converted to a number throws, which the inner Catch treats as an unavailable
                    ' server and answers with the offline offer.
                    If temp = 1 Then
                        MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                        Dim msgback As MsgBoxResult = MsgBox("Voulez-vous ouvrir les films hors connexion ?", MsgBoxStyle.YesNo)
                        If msgback = MsgBoxResult.Yes Then
                            Form71.ShowDialog()

                        Else
                            Exit Sub
                        End If

                    Else
                        Form16.ShowDialog()
                    End If
                Catch ex As Exception
                    ' Any error during the download or the status check leads to the same choice
                    ' as status 1.
                    MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                    Dim msgback As MsgBoxResult = MsgBox("Voulez-vous ouvrir les films hors connexion ?", MsgBoxStyle.YesNo)
                    If msgback = MsgBoxResult.Yes Then
                        Form71.ShowDialog()

                    Else
                        Exit Sub
                    End If
                End Try
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Reached when the ping itself throws. Unlike the False branch above, this one still
            ' offers the offline films.
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            Dim msgback As MsgBoxResult = MsgBox("vVoulez-vous ouvrir les films hors connexion ?", MsgBoxStyle.YesNo)
            If msgback = MsgBoxResult.Yes Then
                Form71.ShowDialog()

            Else
                Exit Sub
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Same reachability checks as the film menu, but with no offline fallback. Status 1 or any
    ''' failure shows a message, and the main window stays as it was.
    ''' </summary>
    Private Sub MusiqueStreamingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MusiqueStreamingToolStripMenuItem1.Click
        Try
            If My.Computer.Network.Ping("www.google.com") Then

                Try
                    Dim client As New WebClient
                    Dim temp As String
                    temp = client.DownloadString("http://statut.serveur-exemple.example/app/server%20temps.txt")
                    If temp = 1 Then
                        MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
                    Else
                        ' The music streaming form is shown modelessly and the main window is
                        ' hidden, not closed, so its state stays in memory.
                        Form25.Show()
                        Me.Hide()
                    End If

                Catch ex As Exception
                    MsgBox("Le serveur de Lecteur média est indisponible", MsgBoxStyle.Critical)
                End Try
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
        End Try


    End Sub


    ''' <summary>
    ''' Hands over to the mini player: the combo box text is cleared, the main player is stopped and
    ''' emptied, and Form8 is shown while this window hides, so only one player has media loaded.
    ''' </summary>
    Private Sub LançerLeMiniLecteurToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LançerLeMiniLecteurToolStripMenuItem.Click
        ComboBox1.DropDownStyle = ComboBoxStyle.Simple
        ComboBox1.SelectedText = ""
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

        ' The playlist is cleared both before and after stop; the second clear covers anything
        ' left once playback has stopped.
        AxWindowsMediaPlayer1.currentPlaylist.clear()


        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        TextBox1.Clear()


        Form8.Show()
        Me.Hide()

    End Sub


    ''' <summary>
    ''' Same handover as the mini player, but Form21 is shown before the main player is stopped. The
    ''' main window is hidden only after its player is emptied.
    ''' </summary>
    Private Sub LançerDictéeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LançerDictéeToolStripMenuItem1.Click

        ComboBox1.DropDownStyle = ComboBoxStyle.Simple
        ComboBox1.SelectedText = ""
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

        Form21.Show()

        AxWindowsMediaPlayer1.currentPlaylist.clear()
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        TextBox1.Clear()
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Same handover for the playlist form (Form12): stop and clear run twice, and Form12 is shown
    ''' only after the main player and TextBox1 are emptied.
    ''' </summary>
    Private Sub LançerPlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LançerPlaylistToolStripMenuItem.Click
        ComboBox1.DropDownStyle = ComboBoxStyle.Simple
        ComboBox1.SelectedText = ""
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        TextBox1.Clear()
        Form12.Show()
        Me.Hide()

    End Sub

End Class
