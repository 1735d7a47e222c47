Imports System.IO
Imports System.Speech.Synthesis

Partial Public Class Form28
    Inherits System.Windows.Forms.Form

    ' La voix qui lit TextBox1, au volume de TrackBar1 (0 à 100) et à la vitesse de TrackBar2 (-10 à 10).
    Dim lecture As New SpeechSynthesizer

    ''' <summary>
    ''' Replaces the whole text box content with the chosen file, read in one go by
    ''' File.ReadAllText, which follows a byte order mark when there is one and otherwise reads
    ''' UTF-8. Cancelling the dialog leaves the current text as it was.
    ''' </summary>
    Private Sub OuvrirUnTexteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirUnTexteToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = File.ReadAllText(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The two slider values are copied into the synthesizer only at this moment. Moving a slider
    ''' or picking a menu entry later changes nothing until the next click.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' SpeechSynthesizer.Volume accepts 0 to 100 and throws ArgumentOutOfRangeException outside
        ' that range, so TrackBar1's Minimum and Maximum must stay inside it. For example, a
        ' slider at 50 sits in the middle of that scale.
        lecture.Volume = TrackBar1.Value
        ' SpeechSynthesizer.Rate accepts -10 to 10, and 0 is the normal speed. Positive values
        ' read faster and negative ones slower, so a slider at -5 reads slower than one at 0.
        lecture.Rate = TrackBar2.Value
        ' SpeakAsync returns at once and queues the prompt, so clicking twice reads the text
        ' twice, one after the other. The string is taken now, so later edits to TextBox1 do not
        ' change a prompt that is already queued.
        lecture.SpeakAsync(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Only the box is emptied; the synthesizer is not touched. A reading already queued or in
    ''' progress goes on until it ends or until the quit entry cancels it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1.Clear()
    End Sub

    ''' <summary>
    ''' Scroll is raised only when the user moves the slider with the mouse or keyboard, not when
    ''' code assigns Value; that is why the menu handlers below write the label themselves. The
    ''' Integer becomes text implicitly, so 42 shows as "42".
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        Label1.Text = TrackBar1.Value
    End Sub

    ''' <summary>
    ''' Same label refresh for the rate slider. Negative values keep their sign, so -3 shows as
    ''' "-3".
    ''' </summary>
    Private Sub TrackBar2_Scroll(sender As Object, e As EventArgs) Handles TrackBar2.Scroll
        Label2.Text = TrackBar2.Value
    End Sub

    ''' <summary>
    ''' SpeakAsyncCancelAll drops the prompt being spoken and every queued one before the form
    ''' closes, so the reading stops together with the window.
    ''' </summary>
    Private Sub QuitterLireUnTexteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterLireUnTexteToolStripMenuItem.Click
        lecture.SpeakAsyncCancelAll()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the window state changes; a reading in progress goes on while the form is minimized.
    ''' </summary>
    Private Sub MinimiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimiserToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Volume: ToolStripMenuItemN donne N - 1, de 1 (ToolStripMenuItem2) à 96 (ToolStripMenuItem97);
    ''' 98 à 101 sont dans Form28.2.vb.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Each volume entry sets the slider directly. TrackBar.Value throws
        ' ArgumentOutOfRangeException when the number lies outside Minimum..Maximum, so the
        ' slider's range must include every number this group assigns.
        TrackBar1.Value = 1
        ' The label has to be written here because assigning Value in code does not raise Scroll.
        ' Without this line, Label1 would keep showing the previous volume.
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' As with every entry in this group, lecture keeps its old volume until Button1 is clicked
        ' again; only the slider and the label move.
        TrackBar1.Value = 2
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        TrackBar1.Value = 3
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        TrackBar1.Value = 4
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        TrackBar1.Value = 5
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ' Assigning the value the slider already holds does no harm: Value stays at 6 and the
        ' label is rewritten with the same text.
        TrackBar1.Value = 6
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        TrackBar1.Value = 7
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        TrackBar1.Value = 8
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        TrackBar1.Value = 9
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        TrackBar1.Value = 10
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        ' Example: after this entry and then a Button1 click, lecture.Volume becomes 11 on the
        ' synthesizer's 0 to 100 scale, and Label1 reads "11".
        TrackBar1.Value = 11
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        TrackBar1.Value = 12
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        TrackBar1.Value = 13
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        TrackBar1.Value = 14
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        TrackBar1.Value = 15
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        TrackBar1.Value = 16
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        TrackBar1.Value = 17
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        TrackBar1.Value = 18
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        TrackBar1.Value = 19
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        ' Example: with the slider at 80, choosing this entry drops it straight to 20, with no
        ' intermediate values in between.
        TrackBar1.Value = 20
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        TrackBar1.Value = 21
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        TrackBar1.Value = 22
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        TrackBar1.Value = 23
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        TrackBar1.Value = 24
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        TrackBar1.Value = 25
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        TrackBar1.Value = 26
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        TrackBar1.Value = 27
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        TrackBar1.Value = 28
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        TrackBar1.Value = 29
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        ' The label is read back from TrackBar1.Value rather than from the literal, so it always
        ' shows what the slider actually holds.
        TrackBar1.Value = 30
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        TrackBar1.Value = 31
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        TrackBar1.Value = 32
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        TrackBar1.Value = 33
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        TrackBar1.Value = 34
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        TrackBar1.Value = 35
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        TrackBar1.Value = 36
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        TrackBar1.Value = 37
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        TrackBar1.Value = 38
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        TrackBar1.Value = 39
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        TrackBar1.Value = 40
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        TrackBar1.Value = 41
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click
        TrackBar1.Value = 42
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        TrackBar1.Value = 43
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem45_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem45.Click
        TrackBar1.Value = 44
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        TrackBar1.Value = 45
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        TrackBar1.Value = 46
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        TrackBar1.Value = 47
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click
        TrackBar1.Value = 48
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem50_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem50.Click
        TrackBar1.Value = 49
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem51_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem51.Click
        ' 50 is the middle of the synthesizer's volume scale; Label1 then shows "50".
        TrackBar1.Value = 50
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem52_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem52.Click
        TrackBar1.Value = 51
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem53_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem53.Click
        TrackBar1.Value = 52
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click
        TrackBar1.Value = 53
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click
        TrackBar1.Value = 54
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click
        TrackBar1.Value = 55
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem57.Click
        TrackBar1.Value = 56
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem58_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem58.Click
        TrackBar1.Value = 57
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem59_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem59.Click
        TrackBar1.Value = 58
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem60_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem60.Click
        TrackBar1.Value = 59
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem61_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem61.Click
        ' Example: after this entry, a Button1 click copies 60 into lecture.Volume, and dragging
        ' the slider afterwards only changes Label1 until the next click.
        TrackBar1.Value = 60
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem62_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem62.Click
        TrackBar1.Value = 61
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem63_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem63.Click
        TrackBar1.Value = 62
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem64_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem64.Click
        TrackBar1.Value = 63
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem65_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem65.Click
        TrackBar1.Value = 64
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem66_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem66.Click
        TrackBar1.Value = 65
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem67_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem67.Click
        TrackBar1.Value = 66
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem68_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem68.Click
        TrackBar1.Value = 67
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem69_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem69.Click
        TrackBar1.Value = 68
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem70_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem70.Click
        TrackBar1.Value = 69
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem71_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem71.Click
        ' After this entry, the user can keep adjusting the volume by dragging the slider, and
        ' Scroll takes over the label updates from that point.
        TrackBar1.Value = 70
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem72_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem72.Click
        TrackBar1.Value = 71
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem73_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem73.Click
        TrackBar1.Value = 72
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem74_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem74.Click
        TrackBar1.Value = 73
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem75_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem75.Click
        TrackBar1.Value = 74
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem76_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem76.Click
        TrackBar1.Value = 75
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem77_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem77.Click
        TrackBar1.Value = 76
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem78_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem78.Click
        TrackBar1.Value = 77
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem79_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem79.Click
        TrackBar1.Value = 78
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem80_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem80.Click
        TrackBar1.Value = 79
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem81_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem81.Click
        ' Example: with the slider at 80 already, this entry changes nothing visible; Value and
        ' Label1 stay at 80.
        TrackBar1.Value = 80
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem82_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem82.Click
        TrackBar1.Value = 81
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem83_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem83.Click
        TrackBar1.Value = 82
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem84_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem84.Click
        TrackBar1.Value = 83
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem85_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem85.Click
        TrackBar1.Value = 84
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem86_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem86.Click
        TrackBar1.Value = 85
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem87_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem87.Click
        TrackBar1.Value = 86
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem88_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem88.Click
        TrackBar1.Value = 87
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem89_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem89.Click
        TrackBar1.Value = 88
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem90_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem90.Click
        TrackBar1.Value = 89
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem91_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem91.Click
        ' Values near the top of the synthesizer's range, such as 90, still pass its 0 to 100
        ' check when Button1 copies them.
        TrackBar1.Value = 90
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem92_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem92.Click
        TrackBar1.Value = 91
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem93_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem93.Click
        TrackBar1.Value = 92
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem94_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem94.Click
        TrackBar1.Value = 93
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem95_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem95.Click
        TrackBar1.Value = 94
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem96_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem96.Click
        TrackBar1.Value = 95
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem97_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem97.Click
        ' 96 is the highest volume this group sets; Label1 then shows "96".
        TrackBar1.Value = 96
        Label1.Text = TrackBar1.Value
    End Sub

    ''' <summary>
    ''' Vitesse +: ToolStripMenuItem102 à 111 donnent 1 à 10; Vitesse 0 donne 0; Vitesse -:
    ''' ToolStripMenuItem112 à 121 donnent -1 à -10.
    ''' </summary>
    Private Sub ToolStripMenuItem102_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem102.Click
        ' One step above normal speed. The same rules apply as for the volume entries: TrackBar2's
        ' range must include the number, and Label2 is refreshed here because Scroll does not
        ' fire.
        TrackBar2.Value = 1
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem103_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem103.Click
        TrackBar2.Value = 2
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem104_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem104.Click
        TrackBar2.Value = 3
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem105_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem105.Click
        TrackBar2.Value = 4
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem106_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem106.Click
        ' Example: this entry followed by a Button1 click gives lecture.Rate = 5, halfway between
        ' normal and the fastest speed.
        TrackBar2.Value = 5
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem107_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem107.Click
        TrackBar2.Value = 6
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem108_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem108.Click
        TrackBar2.Value = 7
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem109_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem109.Click
        TrackBar2.Value = 8
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem110_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem110.Click
        TrackBar2.Value = 9
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem111_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem111.Click
        ' 10 is the top of SpeechSynthesizer.Rate's -10 to 10 range, so this is the fastest
        ' reading.
        TrackBar2.Value = 10
        Label2.Text = TrackBar2.Value
    End Sub

    ''' <summary>
    ''' 0 gives the synthesizer's normal speed, sitting between the faster entries above and the
    ''' slower ones below.
    ''' </summary>
    Private Sub Vitesse0ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Vitesse0ToolStripMenuItem.Click
        TrackBar2.Value = 0
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem112_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem112.Click
        ' Negative values slow the reading down; -1 is the smallest step below normal.
        TrackBar2.Value = -1
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem113_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem113.Click
        TrackBar2.Value = -2
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem114_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem114.Click
        TrackBar2.Value = -3
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem115_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem115.Click
        TrackBar2.Value = -4
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem116_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem116.Click
        ' -5 is halfway between normal speed and the slowest reading.
        TrackBar2.Value = -5
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem117_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem117.Click
        TrackBar2.Value = -6
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem118_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem118.Click
        TrackBar2.Value = -7
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem119_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem119.Click
        TrackBar2.Value = -8
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem120_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem120.Click
        TrackBar2.Value = -9
        Label2.Text = TrackBar2.Value
    End Sub

    Private Sub ToolStripMenuItem121_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem121.Click
        ' -10 is the bottom of the Rate range and gives the slowest reading; Label2 shows "-10".
        TrackBar2.Value = -10
        Label2.Text = TrackBar2.Value
    End Sub
End Class
