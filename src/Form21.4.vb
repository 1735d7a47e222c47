Partial Public Class Form21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Choisir une dictée la lit tout de suite: le lecteur prend discté joint au nom choisi.
    ''' Form80 remet cet état à zéro quand il supprime une dictée.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        If ComboBox1.SelectedItem <> "" Then
            AxWindowsMediaPlayer1.URL = discté & ComboBox1.SelectedItem
            PlayToolStripMenuItem.Enabled = False
            PausseToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            PictureBox2.Show()
            PictureBox3.Hide()
        End If
    End Sub

    Sub play()
        ' Comme le lecteur de playlist: la lecture ne reprend que depuis la pause ou l'arrêt.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            PausseToolStripMenuItem.Enabled = True
            PlayToolStripMenuItem.Enabled = False
            StopToolStripMenuItem.Enabled = True
            PictureBox3.Hide()
            PictureBox2.Show()
        End If
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        play()
    End Sub

    Sub pause()
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            PausseToolStripMenuItem.Enabled = False
            PlayToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            PictureBox3.Show()
            PictureBox2.Hide()
        End If
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        pause()
    End Sub

    Sub stope()
        PausseToolStripMenuItem.Enabled = False
        PlayToolStripMenuItem.Enabled = True
        StopToolStripMenuItem.Enabled = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        PictureBox3.Show()
        PictureBox2.Hide()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        stope()
    End Sub

    ''' <summary>
    ''' Revient à la fenêtre principale: la dictée s'arrête et cette fenêtre est seulement cachée.
    ''' </summary>
    Private Sub QuitterDictéeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterDictéeToolStripMenuItem.Click
        stope()
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub ToutQuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToutQuitterToolStripMenuItem.Click
        Form1.NotifyIcon1.Visible = False
        Me.Close()
    End Sub

    Private Sub MinimiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimiserToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
