Imports AxWMPLib

Partial Public Class Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every menu handler in this class writes to this control's settings.volume. Windows Media
    ''' Player keeps that value on a 0 to 100 scale, and the entries here cover 1 to 100, so none of
    ''' them sets the volume to 0.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' This label is the form's only readout of the chosen level. Only the volume handlers change
    ''' it, so it keeps the last level picked until another entry is clicked.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each handler writes one fixed level, then reads it back into the label. The menu item number
    ''' is always two above the volume it sets: ToolStripMenuItem3 gives 1, ToolStripMenuItem52
    ''' gives 50, and ToolStripMenuItem102 gives 100. Keep that offset when adding, removing or
    ''' renumbering entries, so the menu stays in order and no level appears twice.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' This is the lowest level the menu offers. A volume of 0 has no entry.
        AxWindowsMediaPlayer1.settings.volume = 1
        ' The label must be set after the write, because it reads settings.volume back instead of
        ' repeating the constant. Swapping the two lines would show the previous level. With
        ' volume 1 the text becomes "volume: 1%", and the & operator turns the integer into text.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Neither sender nor e is read, so the level comes only from the constant below. Listing a
    ''' second menu item in this Handles clause would make that item set 2 as well.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' ToolStripMenuItem4 minus two gives 2, one step above the lowest entry.
        AxWindowsMediaPlayer1.settings.volume = 2
        ' Once the write lands, the label reads "volume: 2%", built from the value the control
        ' reports back.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' The handlers share no fields. After clicks in any order, the player and the label both hold
    ''' only the last entry's level.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' ToolStripMenuItem5 maps to 3, so each neighbouring pair of entries differs by exactly
        ' one step.
        AxWindowsMediaPlayer1.settings.volume = 3
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        ' The value 4 comes from ToolStripMenuItem6 minus two.
        AxWindowsMediaPlayer1.settings.volume = 4
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ' With 5 stored, the readback gives "volume: 5%".
        AxWindowsMediaPlayer1.settings.volume = 5
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Clicking this entry twice writes 6 again and sets the label to the same text, so repeats do
    ''' no harm.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        ' ToolStripMenuItem8 minus two is 6.
        AxWindowsMediaPlayer1.settings.volume = 6
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        ' Level 7 belongs to ToolStripMenuItem9, which keeps the two-step offset.
        AxWindowsMediaPlayer1.settings.volume = 7
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        ' ToolStripMenuItem10 sets 8, and the label shows "volume: 8%".
        AxWindowsMediaPlayer1.settings.volume = 8
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        ' This is the last single-digit level. The label text "volume: 9%" is one character
        ' shorter than the texts from the next entry onward.
        AxWindowsMediaPlayer1.settings.volume = 9
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' This handler gives the first two-digit level, so from here the label reads "volume: 10%".
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        ' ToolStripMenuItem12 minus two is 10.
        AxWindowsMediaPlayer1.settings.volume = 10
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        ' The level is 11, from ToolStripMenuItem13 minus two.
        AxWindowsMediaPlayer1.settings.volume = 11
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        ' With 12 written, the label reads "volume: 12%" after the readback.
        AxWindowsMediaPlayer1.settings.volume = 12
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Only settings.volume is touched here. Play state and the current media stay as they were.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        ' ToolStripMenuItem15 sets 13.
        AxWindowsMediaPlayer1.settings.volume = 13
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        ' The level is 14, and the label shows "volume: 14%".
        AxWindowsMediaPlayer1.settings.volume = 14
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        ' ToolStripMenuItem17 minus two gives 15.
        AxWindowsMediaPlayer1.settings.volume = 15
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        ' Level 16 belongs to ToolStripMenuItem18.
        AxWindowsMediaPlayer1.settings.volume = 16
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        ' Writing 17 and reading it back gives "volume: 17%".
        AxWindowsMediaPlayer1.settings.volume = 17
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        ' ToolStripMenuItem20 maps to 18 under the two-step offset.
        AxWindowsMediaPlayer1.settings.volume = 18
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        ' The level is 19, the last one below twenty.
        AxWindowsMediaPlayer1.settings.volume = 19
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Each handler runs only on its own menu item's Click event, so no other entry's level changes
    ''' here.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        ' ToolStripMenuItem22 minus two is 20, a fifth of the 100 maximum.
        AxWindowsMediaPlayer1.settings.volume = 20
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        ' Level 21, and the label reads "volume: 21%".
        AxWindowsMediaPlayer1.settings.volume = 21
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        ' ToolStripMenuItem24 sets 22.
        AxWindowsMediaPlayer1.settings.volume = 22
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        ' The value 23 follows from ToolStripMenuItem25 minus two.
        AxWindowsMediaPlayer1.settings.volume = 23
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        ' Level 24, shown as "volume: 24%" after the readback.
        AxWindowsMediaPlayer1.settings.volume = 24
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' This entry sits at the quarter point of the menu's 1 to 100 range.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        ' ToolStripMenuItem27 minus two gives 25, a quarter of the maximum.
        AxWindowsMediaPlayer1.settings.volume = 25
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        ' The level is 26.
        AxWindowsMediaPlayer1.settings.volume = 26
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        ' ToolStripMenuItem29 maps to 27, and the label reads "volume: 27%".
        AxWindowsMediaPlayer1.settings.volume = 27
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        ' Level 28 comes from ToolStripMenuItem30.
        AxWindowsMediaPlayer1.settings.volume = 28
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        ' The value 29 is ToolStripMenuItem31 minus two.
        AxWindowsMediaPlayer1.settings.volume = 29
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        ' ToolStripMenuItem32 sets 30, which the label shows as "volume: 30%".
        AxWindowsMediaPlayer1.settings.volume = 30
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        ' Level 31.
        AxWindowsMediaPlayer1.settings.volume = 31
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        ' ToolStripMenuItem34 minus two gives 32.
        AxWindowsMediaPlayer1.settings.volume = 32
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        ' Level 33, roughly a third of the maximum.
        AxWindowsMediaPlayer1.settings.volume = 33
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        ' ToolStripMenuItem36 sets 34.
        AxWindowsMediaPlayer1.settings.volume = 34
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        ' The value 35 gives the label "volume: 35%".
        AxWindowsMediaPlayer1.settings.volume = 35
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        ' ToolStripMenuItem38 maps to 36.
        AxWindowsMediaPlayer1.settings.volume = 36
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        ' Level 37, from ToolStripMenuItem39 minus two.
        AxWindowsMediaPlayer1.settings.volume = 37
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        ' ToolStripMenuItem40 sets 38.
        AxWindowsMediaPlayer1.settings.volume = 38
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        ' The level is 39, one step below 40.
        AxWindowsMediaPlayer1.settings.volume = 39
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        ' ToolStripMenuItem42 minus two gives 40, shown as "volume: 40%".
        AxWindowsMediaPlayer1.settings.volume = 40
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click
        ' Level 41.
        AxWindowsMediaPlayer1.settings.volume = 41
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        ' ToolStripMenuItem44 sets 42.
        AxWindowsMediaPlayer1.settings.volume = 42
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem45_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem45.Click
        ' The value 43 comes from ToolStripMenuItem45 minus two.
        AxWindowsMediaPlayer1.settings.volume = 43
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        ' Level 44, and the label reads "volume: 44%".
        AxWindowsMediaPlayer1.settings.volume = 44
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        ' ToolStripMenuItem47 maps to 45.
        AxWindowsMediaPlayer1.settings.volume = 45
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        ' Level 46.
        AxWindowsMediaPlayer1.settings.volume = 46
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click
        ' ToolStripMenuItem49 minus two gives 47.
        AxWindowsMediaPlayer1.settings.volume = 47
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem50_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem50.Click
        ' ToolStripMenuItem50 sets 48. Its name ends in 50, but the level does not, because of the
        ' offset.
        AxWindowsMediaPlayer1.settings.volume = 48
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem51_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem51.Click
        ' Level 49, the last entry below the midpoint.
        AxWindowsMediaPlayer1.settings.volume = 49
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' This is the midpoint entry. Items 3 through 51 lie below it and items 53 through 102 above
    ''' it.
    ''' </summary>
    Private Sub ToolStripMenuItem52_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem52.Click
        ' ToolStripMenuItem52 minus two is 50, half of the 100 maximum.
        AxWindowsMediaPlayer1.settings.volume = 50
        ' The readback gives "volume: 50%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem53_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem53.Click
        ' Level 51, the first entry above the midpoint.
        AxWindowsMediaPlayer1.settings.volume = 51
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click
        ' ToolStripMenuItem54 sets 52.
        AxWindowsMediaPlayer1.settings.volume = 52
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click
        ' The value 53 comes from ToolStripMenuItem55 minus two.
        AxWindowsMediaPlayer1.settings.volume = 53
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click
        ' Level 54, and the label shows "volume: 54%".
        AxWindowsMediaPlayer1.settings.volume = 54
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem57.Click
        ' ToolStripMenuItem57 maps to 55.
        AxWindowsMediaPlayer1.settings.volume = 55
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem58_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem58.Click
        ' Level 56.
        AxWindowsMediaPlayer1.settings.volume = 56
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem59_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem59.Click
        ' ToolStripMenuItem59 minus two gives 57.
        AxWindowsMediaPlayer1.settings.volume = 57
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem60_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem60.Click
        ' ToolStripMenuItem60 sets 58, again two below the number in its name.
        AxWindowsMediaPlayer1.settings.volume = 58
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem61_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem61.Click
        ' Level 59.
        AxWindowsMediaPlayer1.settings.volume = 59
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem62_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem62.Click
        ' ToolStripMenuItem62 sets 60, so the label reads "volume: 60%".
        AxWindowsMediaPlayer1.settings.volume = 60
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem63_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem63.Click
        ' The value 61 follows from ToolStripMenuItem63 minus two.
        AxWindowsMediaPlayer1.settings.volume = 61
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem64_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem64.Click
        ' Level 62.
        AxWindowsMediaPlayer1.settings.volume = 62
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem65_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem65.Click
        ' ToolStripMenuItem65 maps to 63.
        AxWindowsMediaPlayer1.settings.volume = 63
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem66_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem66.Click
        ' Level 64, and the readback gives "volume: 64%".
        AxWindowsMediaPlayer1.settings.volume = 64
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem67_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem67.Click
        ' ToolStripMenuItem67 minus two gives 65.
        AxWindowsMediaPlayer1.settings.volume = 65
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem68_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem68.Click
        ' Level 66, about two thirds of the maximum.
        AxWindowsMediaPlayer1.settings.volume = 66
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem69_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem69.Click
        ' ToolStripMenuItem69 sets 67.
        AxWindowsMediaPlayer1.settings.volume = 67
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem70_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem70.Click
        ' Level 68.
        AxWindowsMediaPlayer1.settings.volume = 68
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem71_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem71.Click
        ' The value 69 is ToolStripMenuItem71 minus two.
        AxWindowsMediaPlayer1.settings.volume = 69
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem72_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem72.Click
        ' ToolStripMenuItem72 sets 70, shown as "volume: 70%".
        AxWindowsMediaPlayer1.settings.volume = 70
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem73_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem73.Click
        ' Level 71.
        AxWindowsMediaPlayer1.settings.volume = 71
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem74_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem74.Click
        ' ToolStripMenuItem74 maps to 72.
        AxWindowsMediaPlayer1.settings.volume = 72
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem75_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem75.Click
        ' Level 73, from ToolStripMenuItem75 minus two.
        AxWindowsMediaPlayer1.settings.volume = 73
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem76_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem76.Click
        AxWindowsMediaPlayer1.settings.volume = 74
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' This entry sits at the three-quarter point of the menu's range.
    ''' </summary>
    Private Sub ToolStripMenuItem77_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem77.Click
        ' ToolStripMenuItem77 minus two gives 75, and the label reads "volume: 75%".
        AxWindowsMediaPlayer1.settings.volume = 75
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem78_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem78.Click
        ' Level 76.
        AxWindowsMediaPlayer1.settings.volume = 76
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem79_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem79.Click
        ' ToolStripMenuItem79 sets 77.
        AxWindowsMediaPlayer1.settings.volume = 77
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem80_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem80.Click
        ' ToolStripMenuItem80 maps to 78, not 80, because of the offset.
        AxWindowsMediaPlayer1.settings.volume = 78
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem81_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem81.Click
        ' Level 79.
        AxWindowsMediaPlayer1.settings.volume = 79
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem82_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem82.Click
        ' ToolStripMenuItem82 minus two gives 80, shown as "volume: 80%".
        AxWindowsMediaPlayer1.settings.volume = 80
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem83_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem83.Click
        ' Level 81.
        AxWindowsMediaPlayer1.settings.volume = 81
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem84_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem84.Click
        ' ToolStripMenuItem84 sets 82.
        AxWindowsMediaPlayer1.settings.volume = 82
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem85_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem85.Click
        ' The value 83 comes from ToolStripMenuItem85 minus two.
        AxWindowsMediaPlayer1.settings.volume = 83
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem86_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem86.Click
        ' Level 84, and the readback gives "volume: 84%".
        AxWindowsMediaPlayer1.settings.volume = 84
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem87_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem87.Click
        ' ToolStripMenuItem87 maps to 85.
        AxWindowsMediaPlayer1.settings.volume = 85
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem88_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem88.Click
        ' Level 86.
        AxWindowsMediaPlayer1.settings.volume = 86
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem89_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem89.Click
        ' ToolStripMenuItem89 minus two gives 87.
        AxWindowsMediaPlayer1.settings.volume = 87
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem90_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem90.Click
        ' ToolStripMenuItem90 sets 88.
        AxWindowsMediaPlayer1.settings.volume = 88
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem91_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem91.Click
        ' Level 89.
        AxWindowsMediaPlayer1.settings.volume = 89
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem92_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem92.Click
        ' ToolStripMenuItem92 sets 90, and the label reads "volume: 90%".
        AxWindowsMediaPlayer1.settings.volume = 90
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem93_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem93.Click
        ' Level 91.
        AxWindowsMediaPlayer1.settings.volume = 91
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem94_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem94.Click
        ' ToolStripMenuItem94 minus two gives 92.
        AxWindowsMediaPlayer1.settings.volume = 92
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem95_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem95.Click
        ' Level 93.
        AxWindowsMediaPlayer1.settings.volume = 93
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem96_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem96.Click
        ' ToolStripMenuItem96 maps to 94.
        AxWindowsMediaPlayer1.settings.volume = 94
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem97_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem97.Click
        ' Level 95, shown as "volume: 95%".
        AxWindowsMediaPlayer1.settings.volume = 95
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem98_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem98.Click
        ' ToolStripMenuItem98 sets 96.
        AxWindowsMediaPlayer1.settings.volume = 96
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem99_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem99.Click
        ' Level 97.
        AxWindowsMediaPlayer1.settings.volume = 97
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem100_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem100.Click
        ' ToolStripMenuItem100 sets 98. Its name reads 100, but because of the offset it does not
        ' give the maximum.
        AxWindowsMediaPlayer1.settings.volume = 98
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem101_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem101.Click
        ' Level 99, the last two-digit level, which gives "volume: 99%".
        AxWindowsMediaPlayer1.settings.volume = 99
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' This is the only handler that yields a three-digit label, "volume: 100%", the longest text
    ''' Label1 receives from these handlers.
    ''' </summary>
    Private Sub ToolStripMenuItem102_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem102.Click
        ' This is the top of the player's 0 to 100 scale, so there is no higher entry.
        AxWindowsMediaPlayer1.settings.volume = 100
        ' Reading back after the write makes the label show the level the control holds, here 100.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub
End Class
