' Partial Form1 code that keeps playback records and runs the online menu actions. Several timers
' poll the Windows Media Player control and write state to text files: a play-history log, the
' current series' season and episode position, and a resume position for each media under
' marqueur. Player events swap the cover art when playback stops and pause on Space. checkupdate
' compares local version strings with text files downloaded from the media server and opens Form72
' to update. The add and edit menu items first ping for connectivity and read a server flag before
' they open their dialogs.
Imports System.IO
Imports System.Net
Imports WMPLib
Imports AxWMPLib
Imports Guna.UI.WinForms
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-enables the Diffuser menu item; the timer is not stopped here, so it sets the item again
    ''' on every tick.
    ''' </summary>
    Private Sub Timer23_Tick(sender As Object, e As EventArgs) Handles Timer23.Tick
        DiffuserToolStripMenuItem.Enabled = True
    End Sub
    ''' <summary>
    ''' Downloads the stable version string and compares it exactly with vr. The dev version is
    ''' checked against vrdev only when the stable strings match and canalmis is nonzero. Any
    ''' mismatch opens Form72 modally, after deleting any leftover "mis a jours.zip" under
    ''' misajours. Network failures from DownloadString propagate to the caller.
    ''' </summary>
    Public Sub checkupdate()
        Dim checkupdateprod As WebClient = New WebClient
        Dim data As String = checkupdateprod.DownloadString("http://media-server.example/app/ver.txt")
        If vr = data Then
            If canalmis = 0 Then
                MsgBox("Le lecteur est à jour version: " & vr, MsgBoxStyle.Information)
                ' OSVersion 6.1 is Windows 7; this extra notice appears only after an up-to-date
                ' result.
                If My.Computer.Info.OSVersion.StartsWith("6.1.") Then
                    MsgBox("Tu es encore sur Windows 7 en 2023 !!!", MsgBoxStyle.Information)
                End If
            Else
                Dim checkupdatedev As WebClient = New WebClient
                Dim datadev As String = checkupdatedev.DownloadString("http://media-server.example/app/verdev.txt")
                If vrdev = datadev Then
                    MsgBox("Le lecteur est à jour version: " & vr2, MsgBoxStyle.Information)
                    If My.Computer.Info.OSVersion.StartsWith("6.1.") Then
                        MsgBox("Tu es encore sur Windows 7 en 2023 !!!", MsgBoxStyle.Information)
                    End If
                Else
                    ' Flags Form72 for the dev channel; the stable-mismatch path below leaves this
                    ' flag unchanged.
                    Form72.form72misdev = 1
                    If System.IO.File.Exists(misajours & "mis a jours.zip") Then
                        IO.File.Delete(misajours & "mis a jours.zip")
                        Form72.ShowDialog()
                    Else
                        Form72.ShowDialog()
                    End If
                End If
            End If
        Else
            If System.IO.File.Exists(misajours & "mis a jours.zip") Then
                IO.File.Delete(misajours & "mis a jours.zip")
                Form72.ShowDialog()
            Else
                Form72.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Logs each newly started media once: mediastart holds the last name seen while playing, so
    ''' repeated ticks on the same media write nothing. On a change, the entry is added to ListBox1
    ''' and the whole list is rewritten to historique, replacing the file, so after each write the
    ''' file mirrors the list.
    ''' </summary>
    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            If mediastart = AxWindowsMediaPlayer1.currentMedia.name Then
            Else
                Dim writer As New System.IO.StreamWriter(historique)
                ListBox1.Items.Add((AxWindowsMediaPlayer1.currentMedia.name) & " : " & (Today) & " : " & (TimeOfDay))

                For Each item In ListBox1.Items
                    writer.WriteLine(item)

                Next
                writer.Close()
            End If
            ' Only the name is compared, so playing the same media again straight afterwards adds
            ' no new entry.
            mediastart = AxWindowsMediaPlayer1.currentMedia.name
        End If
    End Sub

    ''' <summary>
    ''' When playback stops, reads the imgmusique file. If its first line is 1, the image at the
    ''' path on its third line replaces PictureBox2's picture. The old image is disposed only after
    ''' the swap, so the control never shows a disposed image and the file that Image.FromFile
    ''' locked is released.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Dim imglines() As String = IO.File.ReadAllLines(imgmusique)
            If imglines(0) = 1 Then
                Dim ancienneimage As System.Drawing.Image = PictureBox2.Image
                PictureBox2.Image = System.Drawing.Image.FromFile(imglines(2))
                If ancienneimage IsNot Nothing Then ancienneimage.Dispose()
            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' Space pauses only while playing, then enables Play, disables Pause and shows PictureBox7 in
    ''' place of PictureBox4.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_KeyDownEvent(sender As Object, e As _WMPOCXEvents_KeyDownEvent) Handles AxWindowsMediaPlayer1.KeyDownEvent
        If e.nKeyCode = Keys.Space = True And AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PlayToolStripMenuItem1.Enabled = True
            PauseToolStripMenuItem.Enabled = False
            PictureBox7.Show()
            PictureBox4.Hide()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Saves progress for the current series episode. Saison.txt gets the season number; nothing is
    ''' written while the media duration is 0.
    ''' </summary>
    Private Sub Timer24_Tick(sender As Object, e As EventArgs) Handles Timer24.Tick
        Dim duration As Double = AxWindowsMediaPlayer1.currentMedia.duration

        If duration > 0 Then
            Dim writersaison As New System.IO.StreamWriter(dossérie & "\" & seriesencours & "\Saison.txt")
            writersaison.WriteLine(seriesencourssaison)
            writersaison.Close()
            Dim writer As New System.IO.StreamWriter(dossérie & "\" & seriesencours & "\épisode.txt")
            ' Derives the episode number by stripping the window title. Example: with
            ' seriesencours "Foo" and season 2, lecteurnom & "Foo : Saison 2 : Épisode 5" becomes
            ' " : Saison 2 : Épisode 5", then "  Saison 2  Épisode 5", then "    Épisode 5", then
            ' "     5", and finally "5".
            Dim medianom = Text.Replace(lecteurnom, "")
            Dim medianomo = medianom.Replace(seriesencours, "")
            Dim medianomon = medianomo.Replace(":", "")
            Dim medianamon = medianomon.Replace("Saison " & seriesencourssaison, "")
            Dim medianamand = medianamon.Replace("Épisode", "")
            Dim medianam2 = medianamand.Replace(" ", "")
            ' épisode.txt layout: episode number, position as text, position in seconds, total
            ' duration as text.
            writer.WriteLine(medianam2)
            writer.WriteLine(AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString)
            writer.WriteLine(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
            writer.WriteLine(AxWindowsMediaPlayer1.currentMedia.durationString)
            writer.Close()
            seriesencourstime = AxWindowsMediaPlayer1.currentMedia.durationString
            ' GunaAdvenceButton1 is shown only when series1ep is 0 and the episode differs from
            ' seriesencourssaisonnbep.
            If series1ep = 0 Then
                If seriesencourssaisonnbep = medianam2 Then
                    GunaAdvenceButton1.Hide()
                Else
                    GunaAdvenceButton1.Show()
                End If

            Else
                GunaAdvenceButton1.Hide()
            End If
        End If
    End Sub

    Private Sub AjouterUnFilmToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjouterUnFilmToolStripMenuItem.Click
        Try
            ' A ping is the connectivity test, and an exception from Ping lands in the outer Catch
            ' as offline. A server flag of 1, or any download failure, reports the server as
            ' unavailable; otherwise upfilm opens.
            If My.Computer.Network.Ping("www.google.com") Then
                Try
                    Dim checkserveur As WebClient = New WebClient
                    Dim dataserveur As String = checkserveur.DownloadString("http://media-server.example/app/server%20temps.txt")
                    ' Comparing the text with 1 converts it to a number, so non-numeric text
                    ' throws and the inner Catch reports the server as unavailable.
                    If dataserveur = 1 Then
                        MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                    Else
                        upfilm.ShowDialog()
                    End If


                Catch ex As Exception
                    MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                End Try

            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub AjoutterUnSériessaisonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutterUnSériessaisonToolStripMenuItem.Click
        Try
            ' Same connectivity and server-flag checks as adding a film, opening upséries instead.
            If My.Computer.Network.Ping("www.google.com") Then
                Try
                    Dim checkserveur As WebClient = New WebClient
                    Dim dataserveur As String = checkserveur.DownloadString("http://media-server.example/app/server%20temps.txt")
                    If dataserveur = 1 Then
                        MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                    Else
                        upséries.ShowDialog()
                    End If


                Catch ex As Exception
                    MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                End Try

            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try

    End Sub

    Private Sub ModifierUnFilmToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModifierUnFilmToolStripMenuItem.Click
        Try
            ' Same checks again, opening modififerfilm instead.
            If My.Computer.Network.Ping("www.google.com") Then
                Try
                    Dim checkserveur As WebClient = New WebClient
                    Dim dataserveur As String = checkserveur.DownloadString("http://media-server.example/app/server%20temps.txt")

                    If dataserveur = 1 Then
                        MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                    Else
                        modififerfilm.ShowDialog()
                    End If

                Catch ex As Exception
                    MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
                End Try
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub CrypteLecteurMédiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CrypteLecteurMédiaToolStripMenuItem.Click
        crypte_lecteur_média.ShowDialog()
    End Sub

    Private Sub ConvertirEnM4vToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConvertirEnM4vToolStripMenuItem.Click

        convertir_en_m4v.ShowDialog()
    End Sub

    Private Sub GestionDesUtilisateurToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GestionDesUtilisateurToolStripMenuItem.Click
        gestionuser.ShowDialog()
    End Sub

    Private Sub LanceLecteurMédiaSYCNToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LanceLecteurMédiaSYCNToolStripMenuItem.Click
        Try
            ' A bare file name, so the executable must be found from the current directory or the
            ' search path; any failure to start shows a generic error.
            Process.Start("SYNC lecteur média.exe")
        Catch ex As Exception
            MsgBox("une erreur est survenue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Stopping before the write and restarting after it makes the next interval count from the end
    ''' of the write. While playing, marqueur\&lt;media name&gt;.txt is overwritten with the
    ''' position as text and in seconds.
    ''' </summary>
    Private Sub Timer25_Tick(sender As Object, e As EventArgs) Handles Timer25.Tick
        Timer25.Stop()
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Dim str2 As String = marqueur & "\" & AxWindowsMediaPlayer1.currentMedia.name & ".txt"
            Dim writerbak As New System.IO.StreamWriter(str2)
            writerbak.WriteLine(AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString)
            writerbak.WriteLine(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
            writerbak.Close()

        End If
        Timer25.Start()
    End Sub
End Class
