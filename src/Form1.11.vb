Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Les niveaux du menu Volume: ToolStripMenuItemN règle le volume à N - 1 %, cache l'indicateur
    ''' muet et affiche le niveau.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' The Handles clause binds this method to the Click event of ToolStripMenuItem2. The value
        ' written is one less than the item's number, so item 2 gives 1. Renaming the menu item
        ' means updating this Handles clause, or the click stops reaching the method.
        AxWindowsMediaPlayer1.settings.volume = 1
        ' PictureBox8 is hidden only after the volume has been written. This method changes the
        ' picture's visibility and the volume level, not any mute setting of the player. Calling
        ' Hide on an already hidden picture simply leaves it hidden, so repeated clicks change
        ' nothing further.
        PictureBox8.Hide()
        ' The text is read back from settings.volume rather than built from the literal, so the
        ' label shows the level the player holds after the assignment: here "volume: 1%". Placing
        ' this line above the assignment would display the previous level instead.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' ToolStripMenuItem3 maps to 2. The rule "item number minus one" holds for every handler
        ' in this file, so the menu spans 1 to 100 and no entry here sets 0.
        AxWindowsMediaPlayer1.settings.volume = 2
        PictureBox8.Hide()
        ' The & operator turns the integer into text, so this gives "volume: 2%". The percent sign
        ' is a plain literal, because the player's volume is already expressed on a 0 to 100
        ' scale.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' Each handler assigns its own fixed literal; there is no shared table or loop. Changing
        ' the step between menu levels therefore means editing every assignment one by one.
        AxWindowsMediaPlayer1.settings.volume = 3
        PictureBox8.Hide()
        ' The label format string is repeated in each handler. Any change to the wording must be
        ' copied into all of them, or different levels will display in different formats.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' ToolStripMenuItem5 gives 4. The gap between neighbouring entries is one percentage point
        ' throughout this file.
        AxWindowsMediaPlayer1.settings.volume = 4
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        AxWindowsMediaPlayer1.settings.volume = 5
        ' Hiding happens even at very low levels such as 5. The code does not tie the indicator's
        ' visibility to the numeric value chosen.
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ' ToolStripMenuItem7 gives 6. Like every literal in this file, it lies inside the player's
        ' accepted range of 0 to 100, so the stored value should equal the literal.
        AxWindowsMediaPlayer1.settings.volume = 6
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        AxWindowsMediaPlayer1.settings.volume = 7
        PictureBox8.Hide()
        ' ToolStripMenuItem8 gives 7, so the label reads "volume: 7%". The text is read from the
        ' player, not copied from the constant.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        AxWindowsMediaPlayer1.settings.volume = 8
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        ' ToolStripMenuItem10 gives 9, the last single-digit level. Because the label concatenates
        ' the number without padding, the label text grows by one character from the next item on.
        AxWindowsMediaPlayer1.settings.volume = 9
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        ' ToolStripMenuItem11 gives 10, the first two-digit level. The label therefore reads
        ' "volume: 10%".
        AxWindowsMediaPlayer1.settings.volume = 10
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        AxWindowsMediaPlayer1.settings.volume = 11
        ' The steps run in a fixed order: assign the volume, hide the picture, refresh the label.
        ' Only the first and last depend on each other, since the label reads the value the first
        ' step writes.
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        AxWindowsMediaPlayer1.settings.volume = 12
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        ' ToolStripMenuItem14 gives 13. The mapping stays one below the item number, so a
        ' maintainer searching for a level should look for the item numbered one higher.
        AxWindowsMediaPlayer1.settings.volume = 13
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        AxWindowsMediaPlayer1.settings.volume = 14
        PictureBox8.Hide()
        ' The label reads settings.volume at this moment, so it shows 14 right after the click. If
        ' anything else later changes the player's volume, this label is not refreshed by this
        ' method.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        AxWindowsMediaPlayer1.settings.volume = 15
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        ' ToolStripMenuItem17 gives 16. No handler reads the current volume before writing, so
        ' picking a level replaces any earlier one outright rather than adding to it.
        AxWindowsMediaPlayer1.settings.volume = 16
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        AxWindowsMediaPlayer1.settings.volume = 17
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        AxWindowsMediaPlayer1.settings.volume = 18
        ' Same hide step as the others. Choosing any entry in this menu leaves PictureBox8 hidden,
        ' whatever level was selected before.
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        AxWindowsMediaPlayer1.settings.volume = 19
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        ' ToolStripMenuItem21 gives 20, one fifth of full scale. The label shows "volume: 20%".
        AxWindowsMediaPlayer1.settings.volume = 20
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        AxWindowsMediaPlayer1.settings.volume = 21
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        AxWindowsMediaPlayer1.settings.volume = 22
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        ' ToolStripMenuItem24 gives 23. The menu index and the level differ by exactly one all the
        ' way down this file.
        AxWindowsMediaPlayer1.settings.volume = 23
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        AxWindowsMediaPlayer1.settings.volume = 24
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        AxWindowsMediaPlayer1.settings.volume = 25
        PictureBox8.Hide()
        ' ToolStripMenuItem26 gives 25, a quarter of the scale. The text reads back "volume: 25%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        AxWindowsMediaPlayer1.settings.volume = 26
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        AxWindowsMediaPlayer1.settings.volume = 27
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        ' ToolStripMenuItem29 gives 28. Two further items, numbers 30 and 31, carry the following
        ' two levels.
        AxWindowsMediaPlayer1.settings.volume = 28
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        AxWindowsMediaPlayer1.settings.volume = 29
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        AxWindowsMediaPlayer1.settings.volume = 30
        PictureBox8.Hide()
        ' ToolStripMenuItem31 gives 30. After the hide step, the label is rebuilt from the
        ' player's value to read "volume: 30%".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        AxWindowsMediaPlayer1.settings.volume = 31
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        AxWindowsMediaPlayer1.settings.volume = 32
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        ' ToolStripMenuItem34 gives 33, about a third of full scale.
        AxWindowsMediaPlayer1.settings.volume = 33
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        AxWindowsMediaPlayer1.settings.volume = 34
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        AxWindowsMediaPlayer1.settings.volume = 35
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        ' ToolStripMenuItem37 gives 36. Every handler touches the same three objects: the player,
        ' PictureBox8 and Label1.
        AxWindowsMediaPlayer1.settings.volume = 36
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        AxWindowsMediaPlayer1.settings.volume = 37
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        AxWindowsMediaPlayer1.settings.volume = 38
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        AxWindowsMediaPlayer1.settings.volume = 39
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        ' ToolStripMenuItem41 gives 40. The label text becomes "volume: 40%".
        AxWindowsMediaPlayer1.settings.volume = 40
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        AxWindowsMediaPlayer1.settings.volume = 41
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click
        AxWindowsMediaPlayer1.settings.volume = 42
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        AxWindowsMediaPlayer1.settings.volume = 43
        ' The hide step repeats here unchanged. If the indicator should later show again for some
        ' levels, each relevant handler would need its own change.
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem45_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem45.Click
        AxWindowsMediaPlayer1.settings.volume = 44
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        AxWindowsMediaPlayer1.settings.volume = 45
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        ' ToolStripMenuItem47 gives 46. Each handler is self-contained and calls no other method
        ' of the form.
        AxWindowsMediaPlayer1.settings.volume = 46
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        AxWindowsMediaPlayer1.settings.volume = 47
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click
        AxWindowsMediaPlayer1.settings.volume = 48
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem50_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem50.Click
        AxWindowsMediaPlayer1.settings.volume = 49
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem51_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem51.Click
        ' ToolStripMenuItem51 gives 50, the midpoint of the 0 to 100 scale. The label shows
        ' "volume: 50%".
        AxWindowsMediaPlayer1.settings.volume = 50
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem52_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem52.Click
        AxWindowsMediaPlayer1.settings.volume = 51
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem53_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem53.Click
        AxWindowsMediaPlayer1.settings.volume = 52
        PictureBox8.Hide()
        ' Text is rebuilt from the player's current value, so it reads "volume: 52%" after this
        ' click.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click
        AxWindowsMediaPlayer1.settings.volume = 53
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click
        AxWindowsMediaPlayer1.settings.volume = 54
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click
        AxWindowsMediaPlayer1.settings.volume = 55
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem57.Click
        ' ToolStripMenuItem57 gives 56. As with the other entries, the value is a constant
        ' integer, so no parsing or rounding is involved.
        AxWindowsMediaPlayer1.settings.volume = 56
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem58_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem58.Click
        AxWindowsMediaPlayer1.settings.volume = 57
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem59_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem59.Click
        AxWindowsMediaPlayer1.settings.volume = 58
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem60_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem60.Click
        AxWindowsMediaPlayer1.settings.volume = 59
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem61_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem61.Click
        ' ToolStripMenuItem61 gives 60. The level is the item number minus one: 61 minus 1.
        AxWindowsMediaPlayer1.settings.volume = 60
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem62_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem62.Click
        AxWindowsMediaPlayer1.settings.volume = 61
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem63_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem63.Click
        AxWindowsMediaPlayer1.settings.volume = 62
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem64_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem64.Click
        AxWindowsMediaPlayer1.settings.volume = 63
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem65_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem65.Click
        ' ToolStripMenuItem65 gives 64. Selecting it right after item 64 raises the level by
        ' exactly one point.
        AxWindowsMediaPlayer1.settings.volume = 64
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem66_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem66.Click
        AxWindowsMediaPlayer1.settings.volume = 65
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem67_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem67.Click
        AxWindowsMediaPlayer1.settings.volume = 66
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem68_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem68.Click
        AxWindowsMediaPlayer1.settings.volume = 67
        ' Same hide as the other handlers; the picture's visibility does not depend on whether the
        ' level went up or down.
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem69_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem69.Click
        AxWindowsMediaPlayer1.settings.volume = 68
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem70_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem70.Click
        ' ToolStripMenuItem70 gives 69. The handler makes no comparison with the previous level,
        ' so any entry can be chosen in any order.
        AxWindowsMediaPlayer1.settings.volume = 69
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem71_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem71.Click
        AxWindowsMediaPlayer1.settings.volume = 70
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem72_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem72.Click
        AxWindowsMediaPlayer1.settings.volume = 71
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem73_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem73.Click
        ' ToolStripMenuItem73 gives 72. The label would read "volume: 72%".
        AxWindowsMediaPlayer1.settings.volume = 72
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem74_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem74.Click
        AxWindowsMediaPlayer1.settings.volume = 73
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem75_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem75.Click
        AxWindowsMediaPlayer1.settings.volume = 74
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem76_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem76.Click
        ' ToolStripMenuItem76 gives 75, three quarters of full scale.
        AxWindowsMediaPlayer1.settings.volume = 75
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem77_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem77.Click
        AxWindowsMediaPlayer1.settings.volume = 76
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem78_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem78.Click
        AxWindowsMediaPlayer1.settings.volume = 77
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem79_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem79.Click
        ' ToolStripMenuItem79 gives 78. The Handles clause above is the only link between this
        ' item and this level.
        AxWindowsMediaPlayer1.settings.volume = 78
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem80_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem80.Click
        AxWindowsMediaPlayer1.settings.volume = 79
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem81_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem81.Click
        ' ToolStripMenuItem81 gives 80. The label shows "volume: 80%".
        AxWindowsMediaPlayer1.settings.volume = 80
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem82_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem82.Click
        AxWindowsMediaPlayer1.settings.volume = 81
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem83_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem83.Click
        AxWindowsMediaPlayer1.settings.volume = 82
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem84_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem84.Click
        AxWindowsMediaPlayer1.settings.volume = 83
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem85_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem85.Click
        ' ToolStripMenuItem85 gives 84. Adding an item beyond the last one would need a new
        ' handler of this same shape.
        AxWindowsMediaPlayer1.settings.volume = 84
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem86_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem86.Click
        AxWindowsMediaPlayer1.settings.volume = 85
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem87_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem87.Click
        ' ToolStripMenuItem87 gives 86. The three steps match the first handler in this file
        ' exactly.
        AxWindowsMediaPlayer1.settings.volume = 86
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem88_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem88.Click
        AxWindowsMediaPlayer1.settings.volume = 87
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem89_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem89.Click
        AxWindowsMediaPlayer1.settings.volume = 88
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem90_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem90.Click
        AxWindowsMediaPlayer1.settings.volume = 89
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem91_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem91.Click
        ' ToolStripMenuItem91 gives 90. The label reads "volume: 90%" after the hide.
        AxWindowsMediaPlayer1.settings.volume = 90
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem92_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem92.Click
        AxWindowsMediaPlayer1.settings.volume = 91
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem93_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem93.Click
        AxWindowsMediaPlayer1.settings.volume = 92
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem94_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem94.Click
        AxWindowsMediaPlayer1.settings.volume = 93
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem95_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem95.Click
        ' ToolStripMenuItem95 gives 94. Only the final handlers, items 96 to 101, remain above it.
        AxWindowsMediaPlayer1.settings.volume = 94
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem96_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem96.Click
        AxWindowsMediaPlayer1.settings.volume = 95
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem97_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem97.Click
        AxWindowsMediaPlayer1.settings.volume = 96
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem98_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem98.Click
        AxWindowsMediaPlayer1.settings.volume = 97
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem99_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem99.Click
        ' ToolStripMenuItem99 gives 98. At the high end of the scale the label format stays the
        ' same, with no padding, giving "volume: 98%".
        AxWindowsMediaPlayer1.settings.volume = 98
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem100_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem100.Click
        AxWindowsMediaPlayer1.settings.volume = 99
        PictureBox8.Hide()
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem101_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem101.Click
        ' ToolStripMenuItem101 gives 100, the top of the player's 0 to 100 range and the highest
        ' level this menu offers. No entry goes beyond it.
        AxWindowsMediaPlayer1.settings.volume = 100
        PictureBox8.Hide()
        ' At full scale the label reads "volume: 100%". This is the longest text any handler here
        ' produces, three digits, so Label1 must have room for it.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

End Class
