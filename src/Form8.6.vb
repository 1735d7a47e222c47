' Drives a Windows Media Player control to play either a user-picked file or a radio stream, and
' also handles seeking, speed, play/pause toggling and the checks made before the window may
' close. Each time playback starts, a "name : date : time" entry is added to Form1.ListBox1, and
' then the whole history file at historique is rewritten from that list. The list box is therefore
' the live history and the file is a copy of it. Timer2 copies the player position onto the track
' bar, and scrolling the bar copies it back into the player. The menu items and
' PictureBox2/PictureBox3 are switched together so that the visible controls match the playing or
' paused state.
Imports System.ComponentModel
Imports System.IO
Imports WMPLib


Partial Public Class Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by ouvrirfr and ouvrirn; both read FileName only after the dialog returns OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    ''' <summary>
    ''' Only ever enabled here, when a file is opened.
    ''' </summary>
    Friend WithEvents PictureBox4 As PictureBox

    ''' <summary>
    ''' Starts the stream for the station selected in ComboBox1. Ten station names are matched
    ''' against fixed stream addresses, and each match exits early. Any other name is looked up in a
    ''' per-station flux.txt file under variable.radio.
    ''' </summary>
    Public Sub radiofr3()


        ' StreamWriter(path) creates or truncates the history file as soon as it is built, so
        ' every path below, including the failure path, must write the full list back before
        ' closing it.
        Dim sw As New StreamWriter(historique)

        ' Every hard-coded branch does the same steps: set the URL, log the entry, rewrite the
        ' history, set the title and TextBox1, swap the pictures, then enable the controls that
        ' apply to a running stream.
        If ComboBox1.SelectedItem = "RFM" Then
            AxWindowsMediaPlayer1.URL = "https://ais-live.cloud-services.paris:8443/rfm.mp3"

            Dim item4 As Object


            ' Today gives the date and TimeOfDay the time, so a typical entry looks like "name :
            ' date : time".
            Form1.ListBox1.Items.Add("RFM : " & Today & " : " & TimeOfDay)


            ' Writes every list item, old entries included, because the file was emptied when the
            ' writer was opened.
            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()


            Me.Text = "lecteur média: RFM"
            TextBox1.Text = "RFM"


            PictureBox3.Hide()
            PictureBox2.Show()

            ' Play stays disabled while a stream runs, and pause, stop, speed and go-to are
            ' enabled.
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            ' Exit Sub stops a matched station from falling through to the flux.txt lookup at the
            ' end.
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "RMC" Then
            AxWindowsMediaPlayer1.URL = "http://audio.bfmtv.com/rmcradio_128.mp3"

            Dim item4 As Object


            Form1.ListBox1.Items.Add("RMC : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()

            Me.Text = "lecteur média: RMC"
            TextBox1.Text = "RMC"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "Chérie" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30201/mp3_128.mp3?origine=fluxradios"

            Dim item4 As Object

            Form1.ListBox1.Items.Add("Chérie : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: Chérie"
            TextBox1.Text = "Chérie"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "Nostalgie France" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30601/mp3_128.mp3?origine=fluxradios"

            Dim item4 As Object

            Form1.ListBox1.Items.Add("Nostalgie France : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: Nostalgie France"
            TextBox1.Text = "Nostalgie France"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "NRJ France" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30001/mp3_128.mp3?origine=fluxradios"

            Dim item4 As Object


            Form1.ListBox1.Items.Add("NRJ France : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: NRJ France"
            TextBox1.Text = "NRJ France"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "Rire & Chansons" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30401/mp3_128.mp3?origine=fluxradios"

            Dim item4 As Object


            Form1.ListBox1.Items.Add("Rire & Chansons : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: Rire & Chansons"
            TextBox1.Text = "Rire & Chansons"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        ' This branch sets the same flags in a different order, so the end state matches the other
        ' stations.
        If ComboBox1.SelectedItem = "France Info" Then
            AxWindowsMediaPlayer1.URL = "http://direct.franceinfo.fr/live/franceinfo-midfi.mp3"

            Dim item4 As Object


            Form1.ListBox1.Items.Add("France Info : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: France Info"
            TextBox1.Text = "France Info"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "Fun Radio France" Then
            AxWindowsMediaPlayer1.URL = "http://streaming.radio.funradio.fr/fun-1-48-192"

            Dim item4 As Object


            Form1.ListBox1.Items.Add("Fun Radio France : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: Fun Radio France"
            TextBox1.Text = "Fun Radio France"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If


        If ComboBox1.SelectedItem = "RTL" Then
            AxWindowsMediaPlayer1.URL = "http://streaming.radio.rtl.fr/rtl-1-48-192"

            Dim item4 As Object

            Form1.ListBox1.Items.Add("RTL : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: RTL"
            TextBox1.Text = "RTL"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If

        If ComboBox1.SelectedItem = "Ouï FM" Then
            AxWindowsMediaPlayer1.URL = "http://ouifm.ice.infomaniak.ch/ouifm-high.mp3"

            Dim item4 As Object

            Form1.ListBox1.Items.Add("Ouï FM : " & Today & " : " & TimeOfDay)


            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)


            Next
            sw.Close()
            Me.Text = "lecteur média: Ouï FM"
            TextBox1.Text = "Ouï FM"

            PictureBox3.Hide()
            PictureBox2.Show()

            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Exit Sub
        End If


        ' The path is variable.radio joined directly to the station name, then "\flux.txt". For a
        ' station named "Jazz" this gives variable.radio & "Jazz\flux.txt", so variable.radio must
        ' end in a separator.
        Dim radio As String = variable.radio & ComboBox1.SelectedItem & "\flux.txt"
        Dim ligne As String()
        Try
            ' Only the first line of the file is used, as the stream address. A missing file
            ' throws, and so does an empty one, because indexing element 0 of an empty array
            ' fails.
            ligne = File.ReadAllLines(radio)
            AxWindowsMediaPlayer1.URL = ligne(0)
        Catch
            For Each item5 As Object In Form1.ListBox1.Items
                sw.WriteLine(item5)
            Next
            sw.Close()
            ' The exception is rethrown to the caller. No history entry is added and the window
            ' state is left as it was.
            Throw
        End Try
        ' The history entry is added only after the address has been read without error.
        Form1.ListBox1.Items.Add(ComboBox1.SelectedItem & " : " & Today & " : " & TimeOfDay)

        Dim element As Object


        For Each element In Form1.ListBox1.Items
            sw.WriteLine(element)


        Next
        sw.Close()
        Text = ("lecteur média: " & ComboBox1.SelectedItem)
        ' TextBox1 shows the literal "radio" here, unlike the hard-coded stations, which show
        ' their own name.
        TextBox1.Text = "radio"


        PictureBox3.Hide()
        PictureBox2.Show()

        PlayToolStripMenuItem.Enabled = False
        PauseToolStripMenuItem.Enabled = True
        StopToolStripMenuItem.Enabled = True
        VitesseToolStripMenuItem.Enabled = True
        AllerToolStripMenuItem.Enabled = True
    End Sub


    Private Sub AvanceRapiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvanceRapiteToolStripMenuItem.Click
        ' Each click asks the control to fast-forward.
        AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
    End Sub

    Private Sub AvanceNormalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvanceNormalToolStripMenuItem.Click
        ' play() puts the player back into normal-speed playback after a fast-forward.
        AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub

    Private Sub MinutesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem.Click
        ' currentPosition is in seconds, so 60 * 10 = 600 jumps to the 10-minute mark. The
        ' handlers below go to 20, 30, 40 and 50 minutes and 1 hour (3600 s).
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = (60 * 10)
    End Sub

    Private Sub MinutesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem1.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = (60 * 20)
    End Sub

    Private Sub MinutesToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem2.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = (60 * 30)
    End Sub

    Private Sub MinutesToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem3.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = (60 * 40)
    End Sub

    Private Sub MinutesToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles MinutesToolStripMenuItem4.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = (60 * 50)
    End Sub

    Private Sub HeuresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeuresToolStripMenuItem.Click
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = (60 * 60)
    End Sub

    Private Sub AllerÀToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllerÀToolStripMenuItem.Click
        ' Opened modally, so this window waits until Form19 is closed.
        Form19.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens a file picked by the user. It clears the station shown in ComboBox1, starts playback,
    ''' logs the entry and shows a tray balloon naming the media.
    ''' </summary>
    Public Sub ouvrirfr()


        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Switches to Simple style so SelectedText can be blanked, then back to DropDownList
            ' so the box is again limited to the listed stations.
            ComboBox1.DropDownStyle = ComboBoxStyle.Simple
            ComboBox1.SelectedText = ("")
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            ' The writer is only opened after OK is chosen, so cancelling the dialog leaves the
            ' history file untouched.
            Dim sw As New StreamWriter(historique)
            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            TextBox1.Text = OpenFileDialog1.FileName
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True

            PictureBox3.Hide()
            PictureBox2.Show()
            PictureBox2.Enabled = True
            PictureBox3.Enabled = True
            PictureBox4.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            ' currentMedia.name is read right after URL is set, and the same name is used for the
            ' title, the history entry and the balloon.
            Me.Text = "Mini lecteur: " + AxWindowsMediaPlayer1.currentMedia.name
            Form1.ListBox1.Items.Add(AxWindowsMediaPlayer1.currentMedia.name + " : " & Today & " : " & TimeOfDay)
            Dim item4 As Object
            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)
            Next
            ' Closing flushes the rewritten history. The tray balloon comes only after that.
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: " + AxWindowsMediaPlayer1.currentMedia.name
            Form1.NotifyIcon1.ShowBalloonTip(1)
        End If
    End Sub

    ''' <summary>
    ''' Does the same as ouvrirfr but leaves ComboBox1 alone, shows no balloon, and sets the title
    ''' after the history is written.
    ''' </summary>
    Public Sub ouvrirn()


        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim sw As New StreamWriter(historique)

            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            TextBox1.Text = OpenFileDialog1.FileName
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True

            PictureBox3.Hide()
            PictureBox2.Show()
            PictureBox2.Enabled = True
            PictureBox3.Enabled = True
            PictureBox4.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
            Form1.ListBox1.Items.Add(AxWindowsMediaPlayer1.currentMedia.name + " : " & Today & " : " & TimeOfDay)
            Dim item4 As Object
            For Each item4 In Form1.ListBox1.Items
                sw.WriteLine(item4)
            Next
            sw.Close()
            Me.Text = "Mini lecteur: " + AxWindowsMediaPlayer1.currentMedia.name
        End If
    End Sub

    Private Sub InformationDuMédiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformationDuMédiaToolStripMenuItem.Click
        Form68.ShowDialog()

    End Sub

    Private Sub AjoutterAuFavorisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutterAuFavorisToolStripMenuItem.Click
        ' Favourites can only be added when something is loaded, meaning the player is playing or
        ' paused; any other state only shows a message.
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            Form90.ShowDialog()
        Else
            MsgBox("Vous n'avez rien lancer sur le lecteur", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub AfficherLesFavorisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLesFavorisToolStripMenuItem.Click
        Form91.ShowDialog()

    End Sub

    Private Sub Form8_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' The settings file is read first. Index 4 is its fifth line, so the file needs at least
        ' five lines even when an earlier check cancels the close.
        Dim lignes As String() = File.ReadAllLines(settings1)
        ' The checks run in priority order: backup running, then update downloading, then chat
        ' open. The first one that is 1 cancels the close.
        If variable.BCstart = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours merci de patienter...", MsgBoxStyle.Critical)
        Else
            If variable.misdlno = 1 Then
                e.Cancel = True
                MsgBox("Une mise à jour est en cours de téléchargement" & vbCrLf & "merci de patienter", MsgBoxStyle.Exclamation)
            Else
                If variable.opentchat = 1 Then
                    MsgBox("Merci de fermer le tchat", MsgBoxStyle.Information)

                    ' The close is cancelled before asking. If Yes is chosen, the chat is closed
                    ' and Me.Close() runs this handler again from the top.
                    e.Cancel = True
                    Dim close As MsgBoxResult = MsgBox("Voulez-vous fermer le tchat ?", MsgBoxStyle.YesNo)
                    If close = MsgBoxResult.Yes Then
                        tchat.Close()
                        Me.Close()
                    Else
                        tchat.WindowState = FormWindowState.Normal
                        ' Setting TopMost to True and then False brings the chat window to the
                        ' front without leaving it pinned above other windows.
                        tchat.TopMost = True
                        tchat.TopMost = False
                    End If
                Else
                    ' A fifth settings line equal to 1 means the user must confirm before
                    ' quitting. Otherwise the same shutdown steps run without asking.
                    If lignes(4) = 1 Then
                        Dim result As MsgBoxResult = MsgBox("Voulez-vous vraiment quitter ?", MsgBoxStyle.YesNo)
                        If result = MsgBoxResult.Yes Then
                            ' Writes 0 to the lançer file, hides the tray icon and shows
                            ' fermature. The close is not cancelled, so this window then closes.
                            Dim sw3 As New StreamWriter(lançer)
                            sw3.WriteLine(0)
                            sw3.Close()
                            Form1.NotifyIcon1.Visible = False
                            fermature.Show()
                        Else
                            e.Cancel = True
                        End If
                    Else
                        Dim sw3 As New StreamWriter(lançer)
                        sw3.WriteLine(0)
                        sw3.Close()
                        Form1.NotifyIcon1.Visible = False
                        fermature.Show()
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Keeps the track bar in step with the player whenever media is playing or paused; in any
    ''' other state the bar returns to 0.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            GunaMetroTrackBar1.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
            ' Maximum is the duration in seconds plus 1, so a 180-second track gives a range of 0
            ' to 181.
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1

        Else
            GunaMetroTrackBar1.Value = 0

        End If
    End Sub

    ''' <summary>
    ''' Does the reverse of Timer2_Tick: the thumb position, in seconds, becomes the player
    ''' position. Maximum is refreshed the same way.
    ''' </summary>
    Private Sub GunaMetroTrackBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles GunaMetroTrackBar1.Scroll
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Or AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = GunaMetroTrackBar1.Value
            GunaMetroTrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration + 1
        Else
            GunaMetroTrackBar1.Value = 0
        End If
    End Sub

    Private Sub Form8_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Space toggles between paused and playing. Key presses in any other player state do
        ' nothing.
        If e.KeyData = Keys.Space And AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            ' PictureBox2 is shown while playing and PictureBox3 while paused, matching the menu
            ' flags set in the same branch.
            PictureBox3.Hide()
            PictureBox2.Show()

        ElseIf e.KeyData = Keys.Space And AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PlayToolStripMenuItem.Enabled = True
            PauseToolStripMenuItem.Enabled = False
            PictureBox3.Show()
            PictureBox2.Hide()

        End If
    End Sub

End Class
