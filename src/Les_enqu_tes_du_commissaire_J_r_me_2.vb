Partial Public Class Les_enquêtes_du_commissaire_Jérôme_2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every volume entry rewrites this label right after moving the volume bar, so its text always
    ''' follows the last percentage chosen from the menu, for example "volume: 91%".
    ''' </summary>
    Friend WithEvents Labelvolume As Label
    ''' <summary>
    ''' Every speed entry rewrites this label right after moving the speed bar, so it shows the
    ''' signed step last chosen from the menu.
    ''' </summary>
    Friend WithEvents Labelvitse As Label
    ''' <summary>
    ''' Holds the signed speed step. The menu entries write whole values from -10 to 10 into it, so
    ''' its Minimum and Maximum must span that whole range for every entry to work.
    ''' </summary>
    Friend WithEvents TrackBar2vistesse As TrackBar
    ''' <summary>
    ''' Holds the volume percentage. The menu entries write only values from 84 to 100 into it, one
    ''' per entry.
    ''' </summary>
    Friend WithEvents TrackBar1volume As TrackBar

    ''' <summary>
    ''' Each volume entry sets one fixed percentage, one step apart: entries 107 to 123 give 84 to
    ''' 100.
    ''' </summary>
    Private Sub ToolStripMenuItem107_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem107.Click
        ' Assigning Value outside the TrackBar's Minimum..Maximum throws
        ' ArgumentOutOfRangeException, so the volume bar's range must include 84 to 100.
        TrackBar1volume.Value = 84
        ' The label reads Value back after setting it, so it shows what the bar holds, e.g.
        ' "volume: 84%". The & operator turns the Integer into text.
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    ''' <summary>
    ''' Each volume entry's percentage is its number minus 23: here 108 - 23 = 85.
    ''' </summary>
    Private Sub ToolStripMenuItem108_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem108.Click
        TrackBar1volume.Value = 85
        ' The label is written only after Value is set. If the assignment throws, the label keeps
        ' its previous text and still matches the bar.
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    ''' <summary>
    ''' 109 - 23 = 86.
    ''' </summary>
    Private Sub ToolStripMenuItem109_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem109.Click
        TrackBar1volume.Value = 86
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem110_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem110.Click
        TrackBar1volume.Value = 87
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    ''' <summary>
    ''' 111 - 23 = 88. Choosing the percentage the bar already holds leaves the bar unchanged and
    ''' just rewrites the same label text.
    ''' </summary>
    Private Sub ToolStripMenuItem111_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem111.Click
        TrackBar1volume.Value = 88
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem112_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem112.Click
        TrackBar1volume.Value = 89
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem113_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem113.Click
        ' 113 - 23 = 90, so the label reads "volume: 90%".
        TrackBar1volume.Value = 90
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem114_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem114.Click
        TrackBar1volume.Value = 91
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem115_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem115.Click
        ' 115 - 23 = 92.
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

    ''' <summary>
    ''' 118 - 23 = 95.
    ''' </summary>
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

    ''' <summary>
    ''' 121 - 23 = 98.
    ''' </summary>
    Private Sub ToolStripMenuItem121_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem121.Click
        TrackBar1volume.Value = 98
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem122_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem122.Click
        TrackBar1volume.Value = 99
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    Private Sub ToolStripMenuItem123_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem123.Click
        ' 100 is the highest percentage the menu offers; if the bar's Maximum were below it, this
        ' entry would throw.
        TrackBar1volume.Value = 100
        ' After this entry the label reads "volume: 100%". Neither the speed bar nor its label is
        ' touched by any volume entry.
        Labelvolume.Text = "volume: " & TrackBar1volume.Value & "%"
    End Sub

    ''' <summary>
    ''' Speed entries set whole steps, not multipliers: entries 2 to 12 give 0 up to 10, and entries
    ''' 13 to 23 give 0 down to -10.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Setting Value raises ValueChanged only when the value actually changes, so picking the
        ' current step again triggers no ValueChanged handling.
        TrackBar2vistesse.Value = 0
        ' No unit is appended, so a step shows as "vitesse: 3" or "vitesse: -3".
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    ''' <summary>
    ''' Positive speed entries set a step equal to their number minus 2: here 3 - 2 = 1, and the
    ''' range runs up to 12 - 2 = 10.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        TrackBar2vistesse.Value = 1
        ' The step is joined to the text with &, so a positive step shows without a sign, as
        ' "vitesse: 1".
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        TrackBar2vistesse.Value = 2
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' 5 - 2 = 3.
        TrackBar2vistesse.Value = 3
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        TrackBar2vistesse.Value = 4
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ' 7 - 2 = 5, the middle of the positive range.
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

    ''' <summary>
    ''' 10 - 2 = 8.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        TrackBar2vistesse.Value = 8
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        TrackBar2vistesse.Value = 9
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        ' This is the highest step any entry sets, so the speed bar's Maximum must be at least 10.
        TrackBar2vistesse.Value = 10
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        ' This entry and ToolStripMenuItem2 both set step 0, so either one restores it.
        TrackBar2vistesse.Value = 0
        ' Because the label is rebuilt from Value, both zero entries leave the same text,
        ' "vitesse: 0".
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        ' Negative steps need the speed bar's Minimum at -10 or lower; a higher Minimum makes
        ' these entries throw ArgumentOutOfRangeException.
        TrackBar2vistesse.Value = -1
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    ''' <summary>
    ''' Negative entries set a step of 13 minus their number: here 13 - 15 = -2.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        TrackBar2vistesse.Value = -2
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        TrackBar2vistesse.Value = -3
        ' The step's own text supplies the minus sign, giving "vitesse: -3".
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        TrackBar2vistesse.Value = -4
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        ' 13 - 18 = -5, the middle of the negative range.
        TrackBar2vistesse.Value = -5
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        TrackBar2vistesse.Value = -6
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        ' 13 - 20 = -7.
        TrackBar2vistesse.Value = -7
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        TrackBar2vistesse.Value = -8
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        ' 13 - 22 = -9.
        TrackBar2vistesse.Value = -9
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        ' -10 is the lowest step the menu offers, mirroring 10 at the top.
        TrackBar2vistesse.Value = -10
        ' The label shows "vitesse: -10". Like every speed entry, this handler changes only the
        ' speed bar and its label and leaves the volume settings as they were.
        Labelvitse.Text = "vitesse: " & TrackBar2vistesse.Value
    End Sub
End Class
