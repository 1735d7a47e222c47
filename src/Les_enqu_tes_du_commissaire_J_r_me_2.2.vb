Imports System.Speech.Synthesis

Partial Public Class Les_enquêtes_du_commissaire_Jérôme_2
    Inherits System.Windows.Forms.Form

    ' La voix qui lit le livre, au volume de TrackBar1volume et à la vitesse de TrackBar2vistesse.
    Dim lecture As New SpeechSynthesizer

    ''' <summary>
    ''' Starts reading the whole text of TextBox1 aloud with the volume and speed the two TrackBars
    ''' hold at the moment of the click, so a level chosen afterwards only reaches the voice on the
    ''' next click.
    ''' </summary>
    Private Sub LireToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LireToolStripMenuItem.Click
        ' SpeechSynthesizer.Volume takes 0 to 100, the same percent scale Labelvolume shows, so a
        ' TrackBar at 50 gives half volume; the menu entries below keep the TrackBar between 1 and
        ' 83, inside that range.
        lecture.Volume = TrackBar1volume.Value
        ' Rate takes only -10 to 10 and throws ArgumentOutOfRangeException outside it; the throw
        ' comes before SpeakAsync, so a speed TrackBar out of that range means nothing is read at
        ' all.
        lecture.Rate = TrackBar2vistesse.Value
        ' SpeakAsync returns at once and speaks in the background, so the form stays responsive;
        ' the text is taken as a string now, so later edits to TextBox1 do not change what is
        ' read, and a second click queues its text behind the first on the same synthesizer.
        lecture.SpeakAsync(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Les autres niveaux du volume: l'entrée N donne N - 23 %, de 1 % (entrée 24) à 83 % (entrée 106).
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        ' TrackBar.Value throws ArgumentOutOfRangeException for a number outside the control's
        ' Minimum and Maximum, so these handlers depend on the TrackBar's range covering 1 through
        ' 83.
        TrackBar1volume.Value = 1
        ' The label is built from the value read back from the TrackBar rather than from the
        ' literal above, so it shows what the control really holds; & turns the Integer into text,
        ' giving "volume: 1%".
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        ' Every handler repeats the same two steps in this order: move the TrackBar first, then
        ' rewrite the label, so the label never describes the previous level.
        TrackBar1volume.Value = 2
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        ' These handlers do not touch lecture; the chosen level waits in the TrackBar until
        ' LireToolStripMenuItem_Click copies it into the synthesizer's Volume.
        TrackBar1volume.Value = 3
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        ' Entry 28 traced: 28 - 23 = 5, so the TrackBar moves to 5 and Labelvolume reads "volume:
        ' 5%".
        TrackBar1volume.Value = 4
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        TrackBar1volume.Value = 5
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        ' The previous level is never checked, so a single click can jump from any level to any
        ' other, for example from 83 straight down to 6.
        TrackBar1volume.Value = 6
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        ' Entry 30 sets 7; the constant gap of 23 between an item's number and its level is the
        ' only link between the item's name and what it does.
        TrackBar1volume.Value = 7
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        TrackBar1volume.Value = 8
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        TrackBar1volume.Value = 9
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        ' Entry 33: 33 - 23 = 10, the first level shown with two digits, "volume: 10%".
        TrackBar1volume.Value = 10
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        TrackBar1volume.Value = 11
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        TrackBar1volume.Value = 12
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        TrackBar1volume.Value = 13
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        TrackBar1volume.Value = 14
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        TrackBar1volume.Value = 15
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        ' Setting Value from code does not raise the TrackBar's Scroll event, which fires only
        ' when the user moves the slider with mouse or keyboard, so nothing hooked to Scroll runs
        ' for a menu choice and the label is written here directly.
        TrackBar1volume.Value = 16
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        TrackBar1volume.Value = 17
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        TrackBar1volume.Value = 18
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        TrackBar1volume.Value = 19
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click
        ' Entry 43: 43 - 23 = 20, a fifth of the synthesizer's full volume once Lire copies it.
        TrackBar1volume.Value = 20
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        TrackBar1volume.Value = 21
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem45_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem45.Click
        TrackBar1volume.Value = 22
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        ' Choosing the entry for the level already set assigns the same number again: the TrackBar
        ' stays where it is and the label is rewritten with identical text.
        TrackBar1volume.Value = 23
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        TrackBar1volume.Value = 24
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        ' Entry 48: 48 - 23 = 25, a quarter of the synthesizer's 0 to 100 scale once Lire copies
        ' it.
        TrackBar1volume.Value = 25
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click
        TrackBar1volume.Value = 26
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem50_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem50.Click
        TrackBar1volume.Value = 27
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem51_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem51.Click
        TrackBar1volume.Value = 28
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem52_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem52.Click
        ' With the TrackBar set here to 29, a Lire click gives lecture.Volume = 29; choosing
        ' another entry while the voice is reading leaves lecture untouched.
        TrackBar1volume.Value = 29
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem53_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem53.Click
        TrackBar1volume.Value = 30
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click
        TrackBar1volume.Value = 31
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click
        TrackBar1volume.Value = 32
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click
        ' Neighbouring entries differ by exactly one percent; the 83 handlers from entry 24 to
        ' entry 106 cover each whole level from 1 to 83 once, with no gap and no repeat.
        TrackBar1volume.Value = 33
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem57.Click
        TrackBar1volume.Value = 34
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem58_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem58.Click
        TrackBar1volume.Value = 35
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem59_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem59.Click
        TrackBar1volume.Value = 36
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem60_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem60.Click
        ' Levels 1 to 9 give a one-digit label such as "volume: 9%", from entry 33 on the label
        ' has two digits, and no entry here produces three.
        TrackBar1volume.Value = 37
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem61_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem61.Click
        TrackBar1volume.Value = 38
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem62_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem62.Click
        TrackBar1volume.Value = 39
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem63_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem63.Click
        TrackBar1volume.Value = 40
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem64_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem64.Click
        ' The label line runs only after the assignment; if Value refused the number with an
        ' exception, this line would not run and the label would keep its old text.
        TrackBar1volume.Value = 41
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem65_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem65.Click
        TrackBar1volume.Value = 42
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem66_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem66.Click
        TrackBar1volume.Value = 43
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem67_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem67.Click
        TrackBar1volume.Value = 44
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem68_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem68.Click
        ' The handlers keep no state of their own; the chosen level is held in the TrackBar
        ' between a menu click and the next Lire.
        TrackBar1volume.Value = 45
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem69_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem69.Click
        TrackBar1volume.Value = 46
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem70_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem70.Click
        ' Picking an entry while lecture is speaking does not reach the voice; lecture keeps the
        ' Volume it was given at the last Lire click.
        TrackBar1volume.Value = 47
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem71_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem71.Click
        TrackBar1volume.Value = 48
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem72_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem72.Click
        TrackBar1volume.Value = 49
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem73_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem73.Click
        ' Entry 73: 73 - 23 = 50, the midpoint of the synthesizer's volume scale, displayed as
        ' "volume: 50%".
        TrackBar1volume.Value = 50
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem74_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem74.Click
        TrackBar1volume.Value = 51
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem75_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem75.Click
        TrackBar1volume.Value = 52
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem76_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem76.Click
        ' Assigning Value also moves the TrackBar's thumb on screen, so the slider and the label
        ' show the same level after the click.
        TrackBar1volume.Value = 53
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem77_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem77.Click
        TrackBar1volume.Value = 54
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem78_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem78.Click
        TrackBar1volume.Value = 55
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem79_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem79.Click
        TrackBar1volume.Value = 56
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem80_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem80.Click
        ' Click handlers run on the form's UI thread, so the TrackBar and the label are set
        ' directly here without Invoke.
        TrackBar1volume.Value = 57
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem81_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem81.Click
        TrackBar1volume.Value = 58
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem82_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem82.Click
        TrackBar1volume.Value = 59
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem83_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem83.Click
        ' Entry 83 sets 60, not 83: an item's number is never its level, and the level 83 belongs
        ' to entry 106.
        TrackBar1volume.Value = 60
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem84_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem84.Click
        TrackBar1volume.Value = 61
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem85_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem85.Click
        TrackBar1volume.Value = 62
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem86_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem86.Click
        TrackBar1volume.Value = 63
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem87_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem87.Click
        TrackBar1volume.Value = 64
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem88_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem88.Click
        ' Entry 88 traced: 88 - 23 = 65, so at the next Lire click lecture.Volume becomes 65.
        TrackBar1volume.Value = 65
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem89_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem89.Click
        TrackBar1volume.Value = 66
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem90_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem90.Click
        TrackBar1volume.Value = 67
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem91_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem91.Click
        TrackBar1volume.Value = 68
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem92_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem92.Click
        TrackBar1volume.Value = 69
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem93_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem93.Click
        TrackBar1volume.Value = 70
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem94_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem94.Click
        ' Entry 94: 94 - 23 = 71; the label text is produced fresh each time, so no earlier
        ' percent value lingers in it.
        TrackBar1volume.Value = 71
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem95_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem95.Click
        TrackBar1volume.Value = 72
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem96_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem96.Click
        TrackBar1volume.Value = 73
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem97_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem97.Click
        TrackBar1volume.Value = 74
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem98_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem98.Click
        ' Entry 98: 98 - 23 = 75, three quarters of the scale, shown as "volume: 75%".
        TrackBar1volume.Value = 75
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem99_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem99.Click
        TrackBar1volume.Value = 76
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem100_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem100.Click
        TrackBar1volume.Value = 77
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem101_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem101.Click
        TrackBar1volume.Value = 78
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem102_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem102.Click
        ' No handler in this group sets 0 or any level from 84 to 100, so silence and the top of
        ' the synthesizer's range cannot be chosen from these entries.
        TrackBar1volume.Value = 79
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem103_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem103.Click
        TrackBar1volume.Value = 80
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem104_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem104.Click
        ' Entry 104: 104 - 23 = 81, two below the highest level this menu offers.
        TrackBar1volume.Value = 81
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem105_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem105.Click
        TrackBar1volume.Value = 82
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem106_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem106.Click
        ' Entry 106 ends the menu at 83; a higher level would need a new item and a TrackBar
        ' Maximum at least as large, and must stay at or below 100 for the synthesizer.
        TrackBar1volume.Value = 83
        ' Even at this top entry the label is read back the same way, "volume: 83%", so all 83
        ' handlers produce the same label format.
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub
End Class
