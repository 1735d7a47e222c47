Imports System.IO
Partial Public Class Form12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves the playlist view by saving the main list as history, stopping playback and returning
    ''' to the main window, in that order. An error while writing the file ends the handler before
    ''' playback stops or the windows switch.
    ''' </summary>
    Private Sub QuitterLaPlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterLaPlaylistToolStripMenuItem.Click
        ' Opening the StreamWriter with only a path replaces the history file rather than
        ' appending to it. Afterwards the file holds exactly the current items and nothing from
        ' earlier sessions, and an empty list leaves an empty file.
        Dim writ As New StreamWriter(variable.historique)
        ' The items come from Form1's list through its default instance, not from ListBox1 on this
        ' form. What is saved is always the main window's list, whatever this window is showing.
        For Each i In Form1.ListBox1.Items
            ' WriteLine writes each item's text form on its own line. An item whose text contains
            ' a line break therefore spreads over several lines in the file.
            writ.WriteLine(i)
        Next
        ' Close flushes the buffered lines to disk and releases the file. Without it, the end of
        ' the list may never be written and the file stays open while the program runs.
        writ.Close()

        ' Hiding the form does not stop the player. Playback has to be stopped here, or the sound
        ' would go on behind the main window.
        AxWindowsMediaPlayer1.Ctlcontrols.stop()

        ' Form1 is reached through its default instance, the same object whose ListBox1 was just
        ' saved, so the window that reappears shows the list that is now in the history file.
        ' Calling Show on a form that is already visible leaves it as it is.
        Form1.Show()
        ' This form is hidden, not closed. The same instance, with its controls and player, keeps
        ' its state until it is shown again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Quits from the playlist window. Only this form's Close is called, and Form1 is touched only
    ''' to hide its tray icon.
    ''' </summary>
    Private Sub ToutQuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToutQuitterToolStripMenuItem.Click
        ' The tray icon is hidden before closing. Otherwise Windows can leave the icon in the
        ' notification area after the process ends, until the pointer passes over it.
        Form1.NotifyIcon1.Visible = False
        ' Close comes after the icon is hidden, so the icon is already gone by the time this
        ' form's closing events run. Unlike the Hide used when leaving the playlist, this asks the
        ' window to close instead of keeping the instance for a later Show.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maximized, Normal and Minimized are the three window states this menu offers. Normal
    ''' restores the size and position the window had before it was maximized or minimized.
    ''' </summary>
    Private Sub AgrnadireToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgrnadireToolStripMenuItem.Click
        ' From Minimized this goes straight to Maximized. Windows keeps the bounds of the normal
        ' window, so a later Normal still returns to the size and place the window had before
        ' either change.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Setting Normal on a window that is already in that state has no visible effect.
    ''' </summary>
    Private Sub NormalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NormalToolStripMenuItem.Click
        ' From Maximized the form shrinks back to its stored bounds, and from Minimized it
        ' reappears at them. The assignment alone triggers the resize; nothing else needs to be
        ' called.
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' A minimized form stays open and keeps playing; only its window state changes.
    ''' </summary>
    Private Sub MinimiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimiserToolStripMenuItem.Click
        ' Minimizing leaves Visible set to True, unlike the Hide in the playlist-leaving handler.
        ' The form therefore stays open and still counts as shown; only its window is reduced.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Volume presets. Each handler sets one fixed level, and the number in the handler's name is
    ''' always one above that level: ToolStripMenuItem2 gives 1 percent and ToolStripMenuItem88
    ''' gives 87 percent. Every preset lies inside the 0 to 100 range the player accepts for volume.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' The level is stored in the player's settings, not on the current media item, so it stays
        ' in force when the player opens another file. Stopping playback does not reset it either,
        ' so the level is still set when this hidden form is shown again. 1 is the lowest preset;
        ' nothing here sets 0.
        AxWindowsMediaPlayer1.settings.volume = 1
        ' Every preset hides PictureBox6. Hiding a control that is already hidden changes nothing,
        ' so choosing several presets in a row leaves it hidden.
        PictureBox6.Hide()
        ' The label reads the volume back from the player instead of repeating the literal, so it
        ' shows the level the player actually holds. With volume 1 the text is "volume: 1%"; the &
        ' operator turns the integer into its decimal text.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem3 gives 2 percent, and the label then reads "volume: 2%". Neighbouring
    ''' items differ by a single unit of the player's 0 to 100 scale.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        AxWindowsMediaPlayer1.settings.volume = 2
        PictureBox6.Hide()
        ' The volume is written before the label reads it back. If these two lines were swapped,
        ' the label would show the level from the previous choice, for example "volume: 1%" right
        ' after choosing 2.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        AxWindowsMediaPlayer1.settings.volume = 3
        PictureBox6.Hide()
        ' Choosing this preset twice in a row sets 3 again and writes the same text again, so
        ' nothing visible changes the second time.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Handles ties this method only to ToolStripMenuItem5's Click. Sender and e are never read,
    ''' because the level, 4, is fixed in the body and not taken from the clicked item.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        AxWindowsMediaPlayer1.settings.volume = 4
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        AxWindowsMediaPlayer1.settings.volume = 5
        PictureBox6.Hide()
        ' With 5 set, the label reads "volume: 5%". The & conversion adds no padding, so
        ' single-digit levels give shorter text than "volume: 50%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        AxWindowsMediaPlayer1.settings.volume = 6
        ' Hide sets PictureBox6's Visible to False. None of these presets shows it again, so after
        ' any preset has been chosen the picture stays hidden.
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        AxWindowsMediaPlayer1.settings.volume = 7
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem9 sets 8, hides PictureBox6 and leaves Label1 reading "volume: 8%".
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        AxWindowsMediaPlayer1.settings.volume = 8
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        AxWindowsMediaPlayer1.settings.volume = 9
        PictureBox6.Hide()
        ' The level is held by the player, not in a field of this form. The label is rebuilt from
        ' that stored value, here 9.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        ' Ten percent, from ToolStripMenuItem11; the one-above offset between name and level holds
        ' here as well.
        AxWindowsMediaPlayer1.settings.volume = 10
        PictureBox6.Hide()
        ' 10 is the first level that needs two digits, so the label reads "volume: 10%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        AxWindowsMediaPlayer1.settings.volume = 11
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem13 minus one gives 12, the level written on the next line.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        AxWindowsMediaPlayer1.settings.volume = 12
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        AxWindowsMediaPlayer1.settings.volume = 13
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        AxWindowsMediaPlayer1.settings.volume = 14
        PictureBox6.Hide()
        ' The label is written after the volume is set, so it reads "volume: 14%" once this
        ' handler ends.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        AxWindowsMediaPlayer1.settings.volume = 15
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem17 sets 16. To find the item for a wanted level, add one: 16 plus 1 gives
    ''' 17.
    ''' </summary>
    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        AxWindowsMediaPlayer1.settings.volume = 16
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        AxWindowsMediaPlayer1.settings.volume = 17
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        AxWindowsMediaPlayer1.settings.volume = 18
        PictureBox6.Hide()
        ' Reading back 18 gives "volume: 18%". The label text is replaced entirely, so nothing
        ' from the earlier level is left in it.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        AxWindowsMediaPlayer1.settings.volume = 19
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem21 sets 20, one fifth of the player's range.
    ''' </summary>
    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        AxWindowsMediaPlayer1.settings.volume = 20
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        AxWindowsMediaPlayer1.settings.volume = 21
        PictureBox6.Hide()
        ' With 21 set, the label reads "volume: 21%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        AxWindowsMediaPlayer1.settings.volume = 22
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem24 sets 23. Going down one step to 22 means choosing ToolStripMenuItem23;
    ''' the offset of one holds in both directions.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        AxWindowsMediaPlayer1.settings.volume = 23
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        AxWindowsMediaPlayer1.settings.volume = 24
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        AxWindowsMediaPlayer1.settings.volume = 25
        PictureBox6.Hide()
        ' 25 from ToolStripMenuItem26 is a quarter of the range, and the label reads "volume:
        ' 25%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        AxWindowsMediaPlayer1.settings.volume = 26
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem28 sets 27. Choosing it after a higher preset lowers the volume in one
    ''' step, with no gradual change in between.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        AxWindowsMediaPlayer1.settings.volume = 27
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        AxWindowsMediaPlayer1.settings.volume = 28
        PictureBox6.Hide()
        ' After 28 is set, the label reads "volume: 28%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        AxWindowsMediaPlayer1.settings.volume = 29
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem31 sets 30, three times the 10 set by ToolStripMenuItem11.
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        AxWindowsMediaPlayer1.settings.volume = 30
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        AxWindowsMediaPlayer1.settings.volume = 31
        PictureBox6.Hide()
        ' Reading back 31 gives "volume: 31%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        AxWindowsMediaPlayer1.settings.volume = 32
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        AxWindowsMediaPlayer1.settings.volume = 33
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem35 sets 34.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        AxWindowsMediaPlayer1.settings.volume = 34
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        AxWindowsMediaPlayer1.settings.volume = 35
        PictureBox6.Hide()
        ' Label1 ends as "volume: 35%". Its text is the only state this handler changes on the
        ' form besides PictureBox6.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        AxWindowsMediaPlayer1.settings.volume = 36
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem38 sets 37, one above the 36 of ToolStripMenuItem37.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        AxWindowsMediaPlayer1.settings.volume = 37
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        AxWindowsMediaPlayer1.settings.volume = 38
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        AxWindowsMediaPlayer1.settings.volume = 39
        PictureBox6.Hide()
        ' With 39 set, the label reads "volume: 39%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        AxWindowsMediaPlayer1.settings.volume = 40
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem42 sets 41. The clicked item is not marked as checked, so the menu itself
    ''' gives no sign of which preset is in force; only Label1 shows it.
    ''' </summary>
    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        AxWindowsMediaPlayer1.settings.volume = 41
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click
        AxWindowsMediaPlayer1.settings.volume = 42
        PictureBox6.Hide()
        ' Reading back 42 gives "volume: 42%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        AxWindowsMediaPlayer1.settings.volume = 43
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem45_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem45.Click
        AxWindowsMediaPlayer1.settings.volume = 44
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem46 sets 45, the same rule of the item number minus one.
    ''' </summary>
    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        AxWindowsMediaPlayer1.settings.volume = 45
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        AxWindowsMediaPlayer1.settings.volume = 46
        PictureBox6.Hide()
        ' After 46 is set, the label reads "volume: 46%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        AxWindowsMediaPlayer1.settings.volume = 47
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem49 sets 48, two below the halfway mark set by ToolStripMenuItem51.
    ''' </summary>
    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click
        AxWindowsMediaPlayer1.settings.volume = 48
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem50_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem50.Click
        AxWindowsMediaPlayer1.settings.volume = 49
        PictureBox6.Hide()
        ' With 49 set, the label reads "volume: 49%", the last level below half.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem51_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem51.Click
        ' Fifty percent, from ToolStripMenuItem51, half of the player's 0 to 100 range.
        AxWindowsMediaPlayer1.settings.volume = 50
        ' PictureBox6 is hidden here as in every other preset; the 50 percent handler gets no
        ' special treatment apart from its level.
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem52_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem52.Click
        AxWindowsMediaPlayer1.settings.volume = 51
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem53 sets 52.
    ''' </summary>
    Private Sub ToolStripMenuItem53_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem53.Click
        AxWindowsMediaPlayer1.settings.volume = 52
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click
        AxWindowsMediaPlayer1.settings.volume = 53
        PictureBox6.Hide()
        ' Reading back 53 gives "volume: 53%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click
        AxWindowsMediaPlayer1.settings.volume = 54
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click
        AxWindowsMediaPlayer1.settings.volume = 55
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem57 sets 56.
    ''' </summary>
    Private Sub ToolStripMenuItem57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem57.Click
        AxWindowsMediaPlayer1.settings.volume = 56
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem58_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem58.Click
        AxWindowsMediaPlayer1.settings.volume = 57
        PictureBox6.Hide()
        ' With 57 set, the label reads "volume: 57%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem59_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem59.Click
        AxWindowsMediaPlayer1.settings.volume = 58
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem60_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem60.Click
        AxWindowsMediaPlayer1.settings.volume = 59
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem61 sets 60, six times the 10 of ToolStripMenuItem11.
    ''' </summary>
    Private Sub ToolStripMenuItem61_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem61.Click
        AxWindowsMediaPlayer1.settings.volume = 60
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem62_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem62.Click
        AxWindowsMediaPlayer1.settings.volume = 61
        PictureBox6.Hide()
        ' Reading back 61 gives "volume: 61%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem63_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem63.Click
        AxWindowsMediaPlayer1.settings.volume = 62
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem64_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem64.Click
        AxWindowsMediaPlayer1.settings.volume = 63
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem65 sets 64.
    ''' </summary>
    Private Sub ToolStripMenuItem65_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem65.Click
        AxWindowsMediaPlayer1.settings.volume = 64
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem66_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem66.Click
        AxWindowsMediaPlayer1.settings.volume = 65
        PictureBox6.Hide()
        ' After 65 is set, the label reads "volume: 65%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem67_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem67.Click
        AxWindowsMediaPlayer1.settings.volume = 66
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem68_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem68.Click
        AxWindowsMediaPlayer1.settings.volume = 67
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem69 sets 68.
    ''' </summary>
    Private Sub ToolStripMenuItem69_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem69.Click
        AxWindowsMediaPlayer1.settings.volume = 68
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem70_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem70.Click
        AxWindowsMediaPlayer1.settings.volume = 69
        PictureBox6.Hide()
        ' With 69 set, the label reads "volume: 69%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem71_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem71.Click
        AxWindowsMediaPlayer1.settings.volume = 70
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem72_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem72.Click
        AxWindowsMediaPlayer1.settings.volume = 71
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem73 sets 72.
    ''' </summary>
    Private Sub ToolStripMenuItem73_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem73.Click
        AxWindowsMediaPlayer1.settings.volume = 72
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem74_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem74.Click
        AxWindowsMediaPlayer1.settings.volume = 73
        PictureBox6.Hide()
        ' Reading back 73 gives "volume: 73%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem75_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem75.Click
        AxWindowsMediaPlayer1.settings.volume = 74
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem76_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem76.Click
        AxWindowsMediaPlayer1.settings.volume = 75
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem77 sets 76, one above three quarters of the range.
    ''' </summary>
    Private Sub ToolStripMenuItem77_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem77.Click
        AxWindowsMediaPlayer1.settings.volume = 76
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem78_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem78.Click
        AxWindowsMediaPlayer1.settings.volume = 77
        PictureBox6.Hide()
        ' With 77 set, the label reads "volume: 77%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem79_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem79.Click
        AxWindowsMediaPlayer1.settings.volume = 78
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem80_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem80.Click
        AxWindowsMediaPlayer1.settings.volume = 79
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem81 sets 80, four fifths of the player's range.
    ''' </summary>
    Private Sub ToolStripMenuItem81_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem81.Click
        AxWindowsMediaPlayer1.settings.volume = 80
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem82_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem82.Click
        AxWindowsMediaPlayer1.settings.volume = 81
        PictureBox6.Hide()
        ' Reading back 81 gives "volume: 81%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem83_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem83.Click
        AxWindowsMediaPlayer1.settings.volume = 82
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem84_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem84.Click
        AxWindowsMediaPlayer1.settings.volume = 83
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem85 sets 84.
    ''' </summary>
    Private Sub ToolStripMenuItem85_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem85.Click
        AxWindowsMediaPlayer1.settings.volume = 84
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem86_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem86.Click
        AxWindowsMediaPlayer1.settings.volume = 85
        PictureBox6.Hide()
        ' With 85 set, the label reads "volume: 85%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem87_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem87.Click
        AxWindowsMediaPlayer1.settings.volume = 86
        PictureBox6.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem88 ends the run that starts at ToolStripMenuItem2. That run holds 87
    ''' handlers, one for each level from 1 to 87.
    ''' </summary>
    Private Sub ToolStripMenuItem88_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem88.Click
        ' 87 is the highest level any preset in this class sets. The label for this choice reads
        ' "volume: 87%".
        AxWindowsMediaPlayer1.settings.volume = 87
        PictureBox6.Hide()
        ' The label is built from the value read back from the player, here the 87 written two
        ' lines above, and not from the literal itself.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub
End Class
