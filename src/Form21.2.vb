Partial Public Class Form21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label1 is the one piece of display state these handlers share. The mute handler and each of
    ''' the 99 level handlers replace its whole Text, so it always holds whatever the most recent of
    ''' those clicks wrote. The transport handlers never write it. WithEvents lets a Handles clause
    ''' bind to its events, but no handler here listens to Label1 itself.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts playback through play(). Label1 is not touched here, so it keeps showing the last
    ''' volume or mute text.
    ''' </summary>
    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        ' sender and e go unused. They are there only so the signature matches the Click event
        ' that the Handles clause binds to. Nothing runs before or after play(), so the effect of
        ' this click rests entirely on that method.
        play()
    End Sub

    ''' <summary>
    ''' Pauses through pause(). Like the other transport handlers, it leaves Label1 and the volume
    ''' settings as they are.
    ''' </summary>
    Private Sub PausseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PausseToolStripMenuItem.Click

        ' The call is the whole handler. The volume and mute values set elsewhere in this class
        ' are neither read nor passed here, so pausing leaves the label text exactly as the last
        ' level or mute click left it.
        pause()


    End Sub

    ''' <summary>
    ''' Stops through stope(). Stopping does not reset the volume or mute, so the label text stays
    ''' valid afterwards.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click


        ' stope() is called with no check of the current player state first, so a second click on
        ' Stop simply calls it a second time. Whatever that repeat does is decided inside stope().
        stope()


    End Sub

    ''' <summary>
    ''' Mute is a separate flag from volume. Setting it leaves settings.volume at its last level, so
    ''' sound comes back at that level once mute is cleared.
    ''' </summary>
    Private Sub VolumeMuteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeMuteToolStripMenuItem.Click
        ' Writing True when the player is already muted leaves the flag as it was, so repeated
        ' clicks change nothing but rewrite the same label text. Each handler in this file that
        ' touches mute assigns True.
        AxWindowsMediaPlayer1.settings.mute = True
        ' While muted, the label shows "mute" instead of a percent. The stored level is still in
        ' settings.volume but is not displayed.
        Label1.Text = "volume: mute"
    End Sub

    ''' <summary>
    ''' Every level handler follows one rule: ToolStripMenuItemN sets the volume to N − 1 percent.
    ''' For example, ToolStripMenuItem2 gives 1% and ToolStripMenuItem100 gives 99%. No item sets 0
    ''' or 100. Changing any literal breaks that mapping between item name and level.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        ' The Windows Media Player volume setting takes whole percents from 0 to 100. Every
        ' literal used in these handlers stays inside that range.
        AxWindowsMediaPlayer1.settings.volume = 1
        ' The label text is read back from settings.volume rather than built from the literal.
        ' This way it shows the value the control holds. Example: after this handler the label
        ' reads "volume: 1%". None of these handlers changes mute, so after a mute the label can
        ' show a percent while the sound stays muted.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"

    End Sub

    ''' <summary>
    ''' Like every level handler, this one calls none of play(), pause() or stope() and leaves mute
    ''' alone. Choosing a level changes loudness and label only, never the transport state.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' ToolStripMenuItem3 maps to 2 by the N − 1 rule, giving "volume: 2%".
        AxWindowsMediaPlayer1.settings.volume = 2
        ' The two steps must stay in this order. With the label line first, it would read the
        ' level from before the click. Coming from 1%, it would show "volume: 1%" while the player
        ' already sits at 2%.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Item numbers and levels both rise by one from handler to handler, so neighbouring menu items
    ''' are exactly one percent apart. This item sits one step above ToolStripMenuItem3.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' 4 − 1 = 3, so after this click the label reads "volume: 3%".
        AxWindowsMediaPlayer1.settings.volume = 3
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' ToolStripMenuItem5 gives 5 − 1 = 4 and the label "volume: 4%".
        AxWindowsMediaPlayer1.settings.volume = 4
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Clicking this item twice assigns 5 both times. The level stays at 5, and the label is
    ''' rewritten with identical text, so duplicate clicks are harmless.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        AxWindowsMediaPlayer1.settings.volume = 5
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        ' ToolStripMenuItem7 maps to 6, and the label reads "volume: 6%".
        AxWindowsMediaPlayer1.settings.volume = 6
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' 8 − 1 = 7, giving "volume: 7%". This handler does not depend on the previous level
        ' either; it assigns 7 outright.
        AxWindowsMediaPlayer1.settings.volume = 7
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' ToolStripMenuItem9 gives 8, so the label shows "volume: 8%".
        AxWindowsMediaPlayer1.settings.volume = 8
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        AxWindowsMediaPlayer1.settings.volume = 9
        ' This is the last single-digit level, and the label reads "volume: 9%". That text is one
        ' character shorter than the "volume: 10%" the next item writes, because & adds the
        ' Integer with no padding.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        ' ToolStripMenuItem11 maps to 10, giving "volume: 10%". Handlers are matched to items by
        ' their Handles clause, not by their place in the file.
        AxWindowsMediaPlayer1.settings.volume = 10
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        ' 12 − 1 = 11, so after this click the label reads "volume: 11%".
        AxWindowsMediaPlayer1.settings.volume = 11
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ' ToolStripMenuItem13 maps to 12, and the label becomes "volume: 12%".
        AxWindowsMediaPlayer1.settings.volume = 12
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        ' ToolStripMenuItem14 gives 14 − 1 = 13 and the label "volume: 13%".
        AxWindowsMediaPlayer1.settings.volume = 13
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        ' 15 − 1 = 14, so the label reads "volume: 14%".
        AxWindowsMediaPlayer1.settings.volume = 14
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        ' ToolStripMenuItem16 gives 15, and the label shows "volume: 15%".
        AxWindowsMediaPlayer1.settings.volume = 15
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        ' 17 − 1 = 16, so the label becomes "volume: 16%".
        AxWindowsMediaPlayer1.settings.volume = 16
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        ' ToolStripMenuItem18 maps to 17, giving "volume: 17%".
        AxWindowsMediaPlayer1.settings.volume = 17
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ' 19 − 1 = 18, so the label reads "volume: 18%". The next handler in the file is
        ' ToolStripMenuItem21, not ToolStripMenuItem20.
        AxWindowsMediaPlayer1.settings.volume = 18
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' This handler appears before ToolStripMenuItem20 in the file, but the mapping still holds:
    ''' ToolStripMenuItem21 sets 20. Reordering the methods changes nothing at run time.
    ''' </summary>
    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        ' 21 − 1 = 20, so the label reads "volume: 20%". This value must stay different from the
        ' 19 set by ToolStripMenuItem20, or two items would give the same level and the sequence
        ' would skip one.
        AxWindowsMediaPlayer1.settings.volume = 20
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem20 sets 19, one below its number like every other level handler.
    ''' </summary>
    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        ' 20 − 1 = 19, and the label reads "volume: 19%". Together with ToolStripMenuItem21's 20,
        ' the levels stay unbroken from 18 to 21 despite the order of the handlers in the file.
        AxWindowsMediaPlayer1.settings.volume = 19
        ' The label line has the same form here as in every other level handler, so the shared
        ' text format "volume: N%" holds across all 99 of them.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem22.Click
        ' ToolStripMenuItem22 maps to 21, and the label shows "volume: 21%".
        AxWindowsMediaPlayer1.settings.volume = 21
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        ' 23 − 1 = 22, giving "volume: 22%".
        AxWindowsMediaPlayer1.settings.volume = 22
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        ' ToolStripMenuItem24 gives 23, so the label reads "volume: 23%".
        AxWindowsMediaPlayer1.settings.volume = 23
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        AxWindowsMediaPlayer1.settings.volume = 24
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem26.Click
        ' 26 − 1 = 25, which is a quarter of the 0 to 100 range. The label reads "volume: 25%".
        AxWindowsMediaPlayer1.settings.volume = 25
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        AxWindowsMediaPlayer1.settings.volume = 26
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        ' ToolStripMenuItem28 maps to 27, giving "volume: 27%".
        AxWindowsMediaPlayer1.settings.volume = 27
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        AxWindowsMediaPlayer1.settings.volume = 28
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        ' 30 − 1 = 29, so the label shows "volume: 29%".
        AxWindowsMediaPlayer1.settings.volume = 29
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem31.Click
        ' ToolStripMenuItem31 gives 30, and the label reads "volume: 30%".
        AxWindowsMediaPlayer1.settings.volume = 30
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        AxWindowsMediaPlayer1.settings.volume = 31
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click
        ' 33 − 1 = 32, so the label becomes "volume: 32%".
        AxWindowsMediaPlayer1.settings.volume = 32
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click
        AxWindowsMediaPlayer1.settings.volume = 33
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem35.Click
        ' ToolStripMenuItem35 maps to 34, giving "volume: 34%".
        AxWindowsMediaPlayer1.settings.volume = 34
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem36.Click
        AxWindowsMediaPlayer1.settings.volume = 35
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem37.Click
        ' 37 − 1 = 36, so the label reads "volume: 36%".
        AxWindowsMediaPlayer1.settings.volume = 36
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem38.Click
        AxWindowsMediaPlayer1.settings.volume = 37
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39.Click
        ' ToolStripMenuItem39 gives 38, and the label shows "volume: 38%".
        AxWindowsMediaPlayer1.settings.volume = 38
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem40.Click
        AxWindowsMediaPlayer1.settings.volume = 39
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem41.Click
        ' 41 − 1 = 40, so the label reads "volume: 40%". From 39% this is one step up, and from
        ' 99% a drop of 59 in a single click, since nothing steps gradually.
        AxWindowsMediaPlayer1.settings.volume = 40
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem42.Click
        AxWindowsMediaPlayer1.settings.volume = 41
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem43.Click
        ' ToolStripMenuItem43 maps to 42, giving "volume: 42%".
        AxWindowsMediaPlayer1.settings.volume = 42
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem44.Click
        AxWindowsMediaPlayer1.settings.volume = 43
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem45.Click
        ' 45 − 1 = 44, so the label shows "volume: 44%".
        AxWindowsMediaPlayer1.settings.volume = 44
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem46.Click
        AxWindowsMediaPlayer1.settings.volume = 45
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem47.Click
        ' ToolStripMenuItem47 gives 46, and the label reads "volume: 46%".
        AxWindowsMediaPlayer1.settings.volume = 46
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem48.Click
        AxWindowsMediaPlayer1.settings.volume = 47
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem49.Click
        ' 49 − 1 = 48, so the label becomes "volume: 48%".
        AxWindowsMediaPlayer1.settings.volume = 48
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem50.Click
        ' ToolStripMenuItem50 maps to 49, the last level below the midpoint. The label reads
        ' "volume: 49%".
        AxWindowsMediaPlayer1.settings.volume = 49
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem51.Click
        ' Midpoint of the range: ToolStripMenuItem51 sets 50, and the label reads "volume: 50%".
        AxWindowsMediaPlayer1.settings.volume = 50
        ' The & operator turns the Integer volume into text with no decimals. A level of 50 always
        ' appears as "50", never as "50.0".
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem52.Click
        ' 52 − 1 = 51, the first level above the midpoint, so the label shows "volume: 51%".
        AxWindowsMediaPlayer1.settings.volume = 51
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem53.Click
        AxWindowsMediaPlayer1.settings.volume = 52
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem54.Click
        ' ToolStripMenuItem54 gives 53, and the label reads "volume: 53%".
        AxWindowsMediaPlayer1.settings.volume = 53
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem55.Click
        AxWindowsMediaPlayer1.settings.volume = 54
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem56.Click
        ' 56 − 1 = 55, giving "volume: 55%".
        AxWindowsMediaPlayer1.settings.volume = 55
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem57.Click
        AxWindowsMediaPlayer1.settings.volume = 56
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem58.Click
        ' ToolStripMenuItem58 maps to 57, so the label shows "volume: 57%".
        AxWindowsMediaPlayer1.settings.volume = 57
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem59.Click
        AxWindowsMediaPlayer1.settings.volume = 58
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem60.Click
        ' 60 − 1 = 59, so the label reads "volume: 59%".
        AxWindowsMediaPlayer1.settings.volume = 59
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem61.Click
        ' ToolStripMenuItem61 gives 60, and the label becomes "volume: 60%".
        AxWindowsMediaPlayer1.settings.volume = 60
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem62.Click
        AxWindowsMediaPlayer1.settings.volume = 61
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem63.Click
        ' 63 − 1 = 62, giving "volume: 62%".
        AxWindowsMediaPlayer1.settings.volume = 62
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem64.Click
        AxWindowsMediaPlayer1.settings.volume = 63
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem65.Click
        ' ToolStripMenuItem65 maps to 64, so the label reads "volume: 64%".
        AxWindowsMediaPlayer1.settings.volume = 64
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem66.Click
        AxWindowsMediaPlayer1.settings.volume = 65
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem67.Click
        ' 67 − 1 = 66, so the label shows "volume: 66%".
        AxWindowsMediaPlayer1.settings.volume = 66
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem68.Click
        AxWindowsMediaPlayer1.settings.volume = 67
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem69.Click
        ' ToolStripMenuItem69 gives 68, and the label reads "volume: 68%".
        AxWindowsMediaPlayer1.settings.volume = 68
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem70.Click
        AxWindowsMediaPlayer1.settings.volume = 69
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem71.Click
        ' 71 − 1 = 70, giving "volume: 70%".
        AxWindowsMediaPlayer1.settings.volume = 70
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem72.Click
        AxWindowsMediaPlayer1.settings.volume = 71
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem73.Click
        ' ToolStripMenuItem73 maps to 72, so the label becomes "volume: 72%".
        AxWindowsMediaPlayer1.settings.volume = 72
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem74.Click
        AxWindowsMediaPlayer1.settings.volume = 73
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem75.Click
        AxWindowsMediaPlayer1.settings.volume = 74
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem76.Click
        ' 76 − 1 = 75, which is three quarters of the 0 to 100 range. The label reads "volume:
        ' 75%".
        AxWindowsMediaPlayer1.settings.volume = 75
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem77.Click
        AxWindowsMediaPlayer1.settings.volume = 76
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem78.Click
        ' ToolStripMenuItem78 gives 77, and the label shows "volume: 77%".
        AxWindowsMediaPlayer1.settings.volume = 77
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem79.Click
        AxWindowsMediaPlayer1.settings.volume = 78
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem80.Click
        ' 80 − 1 = 79, so the label reads "volume: 79%".
        AxWindowsMediaPlayer1.settings.volume = 79
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem81.Click
        ' ToolStripMenuItem81 sets 80. All level handlers set an absolute value, so picking a
        ' level gives the same result whatever the previous volume was.
        AxWindowsMediaPlayer1.settings.volume = 80
        ' The label reads "volume: 80%". If mute was chosen before this click, the sound stays
        ' silent at the new level.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem82.Click
        AxWindowsMediaPlayer1.settings.volume = 81
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem83.Click
        ' ToolStripMenuItem83 maps to 82, giving "volume: 82%".
        AxWindowsMediaPlayer1.settings.volume = 82
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem84.Click
        AxWindowsMediaPlayer1.settings.volume = 83
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem85.Click
        ' 85 − 1 = 84, so the label shows "volume: 84%".
        AxWindowsMediaPlayer1.settings.volume = 84
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem86.Click
        AxWindowsMediaPlayer1.settings.volume = 85
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem87.Click
        ' ToolStripMenuItem87 gives 86, and the label reads "volume: 86%".
        AxWindowsMediaPlayer1.settings.volume = 86
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem88.Click
        AxWindowsMediaPlayer1.settings.volume = 87
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem89.Click
        ' 89 − 1 = 88, so the label becomes "volume: 88%".
        AxWindowsMediaPlayer1.settings.volume = 88
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem90.Click
        AxWindowsMediaPlayer1.settings.volume = 89
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem91.Click
        ' ToolStripMenuItem91 maps to 90, giving "volume: 90%". The label text stays two digits
        ' for every level from 10 up to 99.
        AxWindowsMediaPlayer1.settings.volume = 90
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem92.Click
        AxWindowsMediaPlayer1.settings.volume = 91
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem93.Click
        ' 93 − 1 = 92, so the label shows "volume: 92%".
        AxWindowsMediaPlayer1.settings.volume = 92
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem94.Click
        AxWindowsMediaPlayer1.settings.volume = 93
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem95.Click
        ' ToolStripMenuItem95 gives 94, and the label reads "volume: 94%".
        AxWindowsMediaPlayer1.settings.volume = 94
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem96.Click
        AxWindowsMediaPlayer1.settings.volume = 95
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem97.Click
        ' 97 − 1 = 96, so the label becomes "volume: 96%".
        AxWindowsMediaPlayer1.settings.volume = 96
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem98.Click
        AxWindowsMediaPlayer1.settings.volume = 97
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    Private Sub ToolStripMenuItem99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem99.Click
        ' ToolStripMenuItem99 maps to 98, giving "volume: 98%". That is one step below the top
        ' item that follows.
        AxWindowsMediaPlayer1.settings.volume = 98
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub

    ''' <summary>
    ''' Last item of the range: ToolStripMenuItem100 sets 99, the highest level the menu offers.
    ''' </summary>
    Private Sub ToolStripMenuItem100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem100.Click
        ' 100 − 1 = 99. Because each handler assigns its level directly, clicking here right after
        ' ToolStripMenuItem2 jumps from 1 to 99 in one step, with no levels in between.
        AxWindowsMediaPlayer1.settings.volume = 99
        ' The label reads "volume: 99%". Every level handler writes its label right after setting
        ' the volume, so the label always matches the last level picked from the menu, unless mute
        ' was chosen after it.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
    End Sub
End Class
