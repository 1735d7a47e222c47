' Drives a compact media player window for streaming radio, built around the Windows Media Player
' control. Volume buttons, a mute icon and menu items read and write the control's settings. play,
' pause and stop1 keep the icons and menu items in step with the player state. Picking an entry in
' ComboBox1 first checks connectivity, then branches on a flag read from a file. When the player
' reports it has stopped, StatusChange puts the window back in its idle state.
Imports System.Windows
Imports Microsoft.Win32
Imports WMPLib

Partial Public Class Form8
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Holds the value read back from the player's volume so it can be stepped by one before
    ''' writing it back.
    ''' </summary>
    Dim volumep As Integer 'pour la barre de vlume


    ''' <summary>
    ''' Lowers the volume by one step. For example, 1 becomes 0, the label reads "volume: 0%" and
    ''' the mute icon appears.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString()
        volumep -= 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        ' Only the reach-zero case is handled here, so the mute icon is never hidden on the way
        ' down.
        If AxWindowsMediaPlayer1.settings.volume = 0 Then
            PictureBox5.Show()
        End If
    End Sub

    ''' <summary>
    ''' Raises the volume by one step and shows the mute icon only while the volume is still 0. For
    ''' example, 0 becomes 1, which hides it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        volumep = AxWindowsMediaPlayer1.settings.volume.ToString()
        volumep += 1
        AxWindowsMediaPlayer1.settings.volume = volumep
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        If AxWindowsMediaPlayer1.settings.volume = 0 Then
            PictureBox5.Show()
        Else : PictureBox5.Hide()
        End If
    End Sub

    Private Sub VolumeMuteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VolumeMuteToolStripMenuItem.Click
        AxWindowsMediaPlayer1.settings.mute = True
        PictureBox5.Show()
    End Sub

    ''' <summary>
    ''' Both branches do the same thing: unmute, set the volume to 1 and hide the icon. A click
    ''' therefore restores sound whether the player was muted or set to zero.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        If AxWindowsMediaPlayer1.settings.mute = True Then
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.settings.volume = 1
            Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
            PictureBox5.Hide()
        Else
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.settings.volume = 1
            Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
            PictureBox5.Hide()
        End If

    End Sub



    ''' <summary>
    ''' playState uses the WMPLib numbering: 1 is stopped, 2 is paused and 3 is playing. Nothing
    ''' happens in any other state.
    ''' </summary>
    Sub play()
        ' Resuming from pause keeps the current media and position.
        If AxWindowsMediaPlayer1.playState = 2 Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PauseToolStripMenuItem.Enabled = True
            PlayToolStripMenuItem.Enabled = False
            StopToolStripMenuItem.Enabled = True
            PictureBox2.Show()
            PictureBox3.Hide()
        ElseIf AxWindowsMediaPlayer1.playState = 1 Then
            ' For one of these fixed station names, favourites are disabled, Timer2 is stopped and
            ' the track bar is reset to 1 before playback starts.
            If TextBox1.Text = "RFM" Or TextBox1.Text = "RMC" Or TextBox1.Text = "Chérie" Or TextBox1.Text = "Nostalgie France" Or TextBox1.Text = "NRJ France" Or TextBox1.Text = "Rire & Chansons" Or TextBox1.Text = "France Info" Or TextBox1.Text = "Fun Radio France" Or TextBox1.Text = "RTL" Or TextBox1.Text = "Ouï FM" Or TextBox1.Text = "radio" Then
                AjoutterAuFavorisToolStripMenuItem.Enabled = False
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                Timer2.Stop()
                GunaMetroTrackBar1.Value = 1
                PauseToolStripMenuItem.Enabled = True
                PlayToolStripMenuItem.Enabled = False
                StopToolStripMenuItem.Enabled = True
                PictureBox2.Show()
                PictureBox3.Hide()
            End If
            ' Reached for every stopped state, including after the block above, so playback starts
            ' whether or not the name matched.
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PauseToolStripMenuItem.Enabled = True
            PlayToolStripMenuItem.Enabled = False
            StopToolStripMenuItem.Enabled = True
            PictureBox2.Show()
            PictureBox3.Hide()
        End If
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        play()
    End Sub

    Private Sub PlayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlayToolStripMenuItem.Click
        play()
    End Sub

    ''' <summary>
    ''' Acts only while playing (state 3) and swaps the pause icon for the play icon.
    ''' </summary>
    Sub pause()
        If AxWindowsMediaPlayer1.playState = 3 Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PictureBox2.Hide()
            PictureBox3.Show()
            PauseToolStripMenuItem.Enabled = False
            PlayToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub PauseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PauseToolStripMenuItem.Click
        pause()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        pause()
    End Sub

    ''' <summary>
    ''' Shared by the stop icon and the Stop menu item. Clearing the playlist and TextBox1 means
    ''' play afterwards has nothing to resume until a new selection is made.
    ''' </summary>
    Sub stop1()
        ' Switches to the editable Simple style so the selected text can be cleared, then restores
        ' the list-only style.
        ComboBox1.DropDownStyle = ComboBoxStyle.Simple
        ComboBox1.SelectedText = ""
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' The stop raises StatusChange with state 1, which re-enables favourites and restarts
        ' Timer2.
        AxWindowsMediaPlayer1.currentPlaylist.clear()
        TextBox1.Clear()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        stop1()

    End Sub

    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopToolStripMenuItem.Click
        stop1()
    End Sub

    ''' <summary>
    ''' Unlike stop1, this leaves the playlist and TextBox1 in place.
    ''' </summary>
    Private Sub QuitteLeMiniLecteurToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitteLeMiniLecteurToolStripMenuItem.Click
        ComboBox1.DropDownStyle = ComboBoxStyle.Simple
        ComboBox1.SelectedText = ""
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' Hiding rather than closing keeps this form's default instance and its state for the next
        ' time it is shown.
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub ToutQuiterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToutQuiterToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub MinimizerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimizerToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub NormalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NormalToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub OurirLeOptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OurirLeOptionToolStripMenuItem.Click
        Form9.ShowDialog()
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        fr1()
    End Sub

    ''' <summary>
    ''' Connectivity is checked before any playback is started from the combo box selection.
    ''' </summary>
    Sub fr1()
        Dim connecte As Boolean = False
        Try
            ' Ping returns False when the host gives no reply and throws when there is no network;
            ' both show the offline message.
            connecte = My.Computer.Network.Ping("www.Google.com")
            If connecte Then
                AjoutterAuFavorisToolStripMenuItem.Enabled = False
                radiofr()
                Timer2.Stop()
                GunaMetroTrackBar1.Value = 1
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
            End If
        Catch ex As Exception When connecte
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
        End Try
    End Sub

    ''' <summary>
    ''' The first line of the file at variable.notification selects the branch. Any other value
    ''' starts nothing, and an empty file makes lignes(0) throw, which fr1 reports.
    ''' </summary>
    Sub radiofr()
        Dim lignes As String() = IO.File.ReadAllLines(variable.notification)
        If lignes(0) = 1 Then
            radiofr2()
        ElseIf lignes(0) = 0 Then
            radiofr3()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every status change but acts only on stopped (1).
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_StatusChange(sender As Object, e As EventArgs) Handles AxWindowsMediaPlayer1.StatusChange
        If AxWindowsMediaPlayer1.playState = 1 Then
            AjoutterAuFavorisToolStripMenuItem.Enabled = True
            ' Timer2 runs only while the player is stopped; play and fr1 stop it again.
            Timer2.Start()
            PictureBox3.Show()
            PictureBox2.Hide()
            PlayToolStripMenuItem.Enabled = True
            PauseToolStripMenuItem.Enabled = False
            Text = "Mini lecteur"
        End If
    End Sub
End Class
