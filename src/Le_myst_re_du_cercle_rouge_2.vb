' Form whose menu items each jump one of two track bars to a fixed value and then rewrite the
' matching label. The volume handlers set TrackBar1volume to levels from 83 to 100 and show the
' level as a percentage in Labelvolume. The speed handlers set TrackBar2vistesse to values from 10
' down to -10 and show the value in Labelvitse. Each handler does the same two steps in order: it
' assigns Value, then builds the label text by reading Value back. The handlers share no state
' beyond these four controls, so items can be clicked in any order and the last click wins.
Partial Public Class le_mystère_du_cercle_rouge_2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the volume level. The handlers write values from 83 to 100 into it, so its Maximum
    ''' must be at least 100, or the last volume item throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents TrackBar1volume As TrackBar
    ''' <summary>
    ''' Holds the speed. The handlers write values from -10 to 10, so its Minimum must be at most
    ''' -10 and its Maximum at least 10 for every speed item to work.
    ''' </summary>
    Friend WithEvents TrackBar2vistesse As TrackBar
    ''' <summary>
    ''' Every speed handler rewrites this label as "vitesse: " followed by the signed value, with no
    ''' unit suffix.
    ''' </summary>
    Friend WithEvents Labelvitse As Label
    ''' <summary>
    ''' Every volume handler rewrites this label, ending the text with a percent sign.
    ''' </summary>
    Friend WithEvents Labelvolume As Label

    ''' <summary>
    ''' Volume item numbers map to levels by subtracting 23, one step per item: item 106 gives 83
    ''' and item 123 gives 100.
    ''' </summary>
    Private Sub ToolStripMenuItem106_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem106.Click
        ' Assigning Value raises the track bar's ValueChanged event only when the value actually
        ' changes. It does not raise Scroll, so any label logic tied to Scroll would not run, and
        ' the next line sets the label directly instead.
        TrackBar1volume.Value = 83
        ' Reads Value back instead of reusing the literal, so the text matches the control. For 83
        ' the label becomes "volume: 83%", because the & operator turns the integer into text.
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem107_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem107.Click
        TrackBar1volume.Value = 84
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem108_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem108.Click
        TrackBar1volume.Value = 85
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem109_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem109.Click
        TrackBar1volume.Value = 86
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem110_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem110.Click
        TrackBar1volume.Value = 87
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem111_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem111.Click
        TrackBar1volume.Value = 88
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem112_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem112.Click
        TrackBar1volume.Value = 89
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem113_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem113.Click
        TrackBar1volume.Value = 90
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem114_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem114.Click
        ' Item 114 minus 23 gives 91, shown as "volume: 91%".
        TrackBar1volume.Value = 91
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem115_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem115.Click
        TrackBar1volume.Value = 92
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem116_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem116.Click
        TrackBar1volume.Value = 93
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem117_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem117.Click
        TrackBar1volume.Value = 94
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem118_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem118.Click
        TrackBar1volume.Value = 95
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem119_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem119.Click
        TrackBar1volume.Value = 96
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem120_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem120.Click
        TrackBar1volume.Value = 97
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem121_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem121.Click
        TrackBar1volume.Value = 98
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem122_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem122.Click
        TrackBar1volume.Value = 99
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem123_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem123.Click
        ' Top of the volume range: this sets 100, shown as "volume: 100%".
        TrackBar1volume.Value = 100
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub
    ''' <summary>
    ''' Speed items 2 to 12 map to speeds by subtracting 2, giving 0 through 10. Item 7, for
    ''' example, sets 5.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        TrackBar2vistesse.Value = 0
        ' Builds "vitesse: 0" here. Unlike the volume label, no percent sign is added, and
        ' negative speeds keep their minus sign, so -4 reads "vitesse: -4".
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        TrackBar2vistesse.Value = 1
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        TrackBar2vistesse.Value = 2
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        TrackBar2vistesse.Value = 3
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        TrackBar2vistesse.Value = 4
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        TrackBar2vistesse.Value = 5
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        TrackBar2vistesse.Value = 6
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        TrackBar2vistesse.Value = 7
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        TrackBar2vistesse.Value = 8
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        TrackBar2vistesse.Value = 9
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        ' Highest speed is 10 (12 minus 2). The next item number starts a downward run from 0
        ' again.
        TrackBar2vistesse.Value = 10
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    ''' <summary>
    ''' Sets 0 as ToolStripMenuItem2 does, so either item returns the speed to zero. From here the
    ''' items count downward, the speed being 13 minus the item number.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        TrackBar2vistesse.Value = 0
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    ''' <summary>
    ''' First negative speed: 13 minus 14 gives -1. If the track bar's Minimum is above -1, the
    ''' assignment throws and the label stays unchanged.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        TrackBar2vistesse.Value = -1
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        TrackBar2vistesse.Value = -2
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        TrackBar2vistesse.Value = -3
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        TrackBar2vistesse.Value = -4
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        TrackBar2vistesse.Value = -5
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        TrackBar2vistesse.Value = -6
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        TrackBar2vistesse.Value = -7
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        TrackBar2vistesse.Value = -8
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        TrackBar2vistesse.Value = -9
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    ''' <summary>
    ''' Lowest speed is -10 (13 minus 23), after which the label reads "vitesse: -10".
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        TrackBar2vistesse.Value = -10
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub
End Class
