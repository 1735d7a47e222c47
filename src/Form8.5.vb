' Starts a radio stream chosen in ComboBox1 and logs it to a history shared with Form1. radiofr2
' opens the history file first, then matches the selection against a fixed set of station names,
' each with a hard-coded stream URL. Any other name is looked up as a stream file on disk. Each
' branch then appends a dated entry to Form1.ListBox1, rewrites the whole history file from that
' list, shows a tray balloon, and sets the title, text box, pictures and menu items to a playing
' state. The writer opened at the top must be closed on every path, including the failure path, or
' the list is not saved.
Imports System.IO
Imports GoogleCast.Channels
Imports GoogleCast.Models.Media
Imports GoogleCast.Models.Receiver
Imports GoogleCast
Imports System.Security.Cryptography.X509Certificates
Imports AxWMPLib
Partial Public Class Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called with ComboBox1's selection already set. The first matching branch sets the player's
    ''' URL, which starts the stream; the rest of each branch only logs the choice and updates the
    ''' UI.
    ''' </summary>
    Public Sub radiofr2()
        ' Opening a StreamWriter on a path truncates the file at once, so the history on disk is
        ' empty until a branch writes ListBox1 back and closes the writer.
        Dim sw As New StreamWriter(historique)
        ' Each branch compares the selection with a literal station name and must match it
        ' exactly, accents and spacing included; for example "Oui FM" without the diaeresis falls
        ' through to the file lookup in the Else branch.
        If ComboBox1.SelectedItem = "RFM" Then
            ' Assigning URL to the Windows Media Player control is enough to begin playback;
            ' nothing else in this branch calls play.
            AxWindowsMediaPlayer1.URL = "https://ais-live.cloud-services.paris:8443/rfm.mp3"
            ' The entry is the station name, the current date and the time of day joined by " : ",
            ' so each play adds one line like "RFM : <date> : <time>".
            Form1.ListBox1.Items.Add("RFM" & " : " & Today() & " : " & TimeOfDay)
            ' Writes every list item, the new entry included, one per line, so the file is a full
            ' copy of ListBox1 rather than an appended line.
            For Each item In Form1.ListBox1.Items
                sw.WriteLine(item)
            Next
            ' Closing flushes the buffered lines; without it the truncated file could stay empty.
            sw.Close()


            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: RFM"
            ' The argument is a timeout in milliseconds; how long the balloon stays on screen is
            ' decided by the system.
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: RFM"
            TextBox1.Text = "RFM"
            ' Swaps which of the two picture boxes is visible, the same way in every branch.
            PictureBox3.Hide()
            PictureBox2.Show()
            ' Play is disabled while a stream is loaded, and Pause, Stop, Vitesse and Aller are
            ' enabled; every branch applies this same menu state.
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "RMC" Then
            ' This branch and the ones after it repeat the RFM sequence step for step, differing
            ' only in the stream URL and the name used in the entry, balloon, title and text box.
            AxWindowsMediaPlayer1.URL = "http://audio.bfmtv.com/rmcradio_128.mp3"

            Form1.ListBox1.Items.Add("RMC" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: RMC"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: RMC"
            TextBox1.Text = "RMC"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "Chérie" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30201/mp3_128.mp3?origine=fluxradios"
            Form1.ListBox1.Items.Add("Chérie" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: Chérie"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: Chérie"
            TextBox1.Text = "Chérie"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "Nostalgie France" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30601/mp3_128.mp3?origine=fluxradios"
            Form1.ListBox1.Items.Add("Nostalgie France" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: Nostalgie France"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: Nostalgie France"
            TextBox1.Text = "Nostalgie France"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "NRJ France" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30001/mp3_128.mp3?origine=fluxradios"
            Form1.ListBox1.Items.Add("NRJ France" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: NRJ France"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: NRJ France"
            TextBox1.Text = "NRJ France"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "Rire & Chansons" Then
            AxWindowsMediaPlayer1.URL = "http://cdn.nrjaudio.fm/audio1/fr/30401/mp3_128.mp3?origine=fluxradios"
            Form1.ListBox1.Items.Add("Rire & Chansons" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: Rire & Chansons"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: Rire & Chansons"
            TextBox1.Text = "Rire & Chansons"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "France Info" Then
            AxWindowsMediaPlayer1.URL = "http://direct.franceinfo.fr/live/franceinfo-midfi.mp3"
            Form1.ListBox1.Items.Add("France Info" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: France Info"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: France Info"
            TextBox1.Text = "France Info"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "Fun Radio France" Then
            AxWindowsMediaPlayer1.URL = "http://streaming.radio.funradio.fr/fun-1-48-192"
            Form1.ListBox1.Items.Add("Fun Radio France" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: Fun Radio France"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: Fun Radio France"
            TextBox1.Text = "Fun Radio France"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "RTL" Then
            AxWindowsMediaPlayer1.URL = "http://streaming.radio.rtl.fr/rtl-1-48-192"
            Form1.ListBox1.Items.Add("RTL" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: RTL"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: RTL"
            TextBox1.Text = "RTL"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        ElseIf ComboBox1.SelectedItem = "Ouï FM" Then
            AxWindowsMediaPlayer1.URL = "http://ouifm.ice.infomaniak.ch/ouifm-high.mp3"
            Form1.ListBox1.Items.Add("Ouï FM" & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items

                sw.WriteLine(item)
            Next
            sw.Close()

            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: Ouï FM"
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: Ouï FM"
            TextBox1.Text = "Ouï FM"
            PictureBox3.Hide()
            PictureBox2.Show()
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True

        Else

            ' Names not built in are resolved by concatenation alone: `radio` & name &
            ' "\flux.txt". No separator is added before the name, so `radio` must already end with
            ' one. For a selection "Jazz", the path is `radio` followed by "Jazz\flux.txt".
            Dim fichier = radio & ComboBox1.SelectedItem & "\flux.txt"
            Try
                ' A missing file or folder throws here and goes to the Catch block.
                Dim fichier_texte = System.IO.File.ReadAllLines(fichier)
                ' Only the first line of flux.txt is used as the stream URL, and any later lines
                ' are ignored. An empty file makes index 0 out of range, which is also handled by
                ' the Catch block.
                AxWindowsMediaPlayer1.URL = fichier_texte(0)
            Catch
                ' The file was truncated when the writer opened, so the existing list is written
                ' back before the failure is passed on. The new entry has not been added yet, so
                ' the history stays as it was.
                For Each item In Form1.ListBox1.Items
                    sw.WriteLine(item)
                Next
                sw.Close()
                ' Rethrows the original exception to the caller after the writer is closed. The
                ' URL, list, balloon and menus are left unchanged.
                Throw
            End Try

            ' Reached only when the URL was read, so a failed lookup never adds an entry.
            Form1.ListBox1.Items.Add(ComboBox1.SelectedItem & " : " & Today() & " : " & TimeOfDay)
            For Each item In Form1.ListBox1.Items
                sw.WriteLine(item)
            Next
            ' On this path the writer is still open from the top of the method. It is closed only
            ' here, after the full list is written.
            sw.Close()
            Form1.NotifyIcon1.BalloonTipTitle = "lecteur média"
            Form1.NotifyIcon1.BalloonTipText = "vous écouter: " & ComboBox1.SelectedItem
            Form1.NotifyIcon1.ShowBalloonTip(1)
            Me.Text = "lecteur média: " & ComboBox1.SelectedItem
            ' Unlike the built-in stations, the text box gets the fixed word "radio" rather than
            ' the station name. The station name appears only in the balloon and the title.
            TextBox1.Text = "radio"
            PictureBox3.Hide()
            PictureBox2.Show()
            ' Applies the same playing menu state as the built-in branches, so the controls look
            ' the same whichever way the stream was found.
            PlayToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            VitesseToolStripMenuItem.Enabled = True
            AllerToolStripMenuItem.Enabled = True
        End If
    End Sub
End Class
