' Lets menu items jump TrackBar1 to preset values. Each handler sets the bar's value and then
' copies that value into Label1, so the label always shows the number the bar now holds.
Partial Public Class Form28
    Inherits System.Windows.Forms.Form

    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label1 As Label

    Private Sub ToolStripMenuItem98_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem98.Click
        ' TrackBar.Value throws ArgumentOutOfRangeException for a value outside Minimum..Maximum,
        ' so the bar's range must include 97 through 100.
        TrackBar1.Value = 97
        ' Reading Value back keeps the label equal to what the bar accepted, and the Integer
        ' becomes text implicitly.
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem99_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem99.Click
        TrackBar1.Value = 98
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem100_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem100.Click
        TrackBar1.Value = 99
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub ToolStripMenuItem101_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem101.Click
        TrackBar1.Value = 100
        Label1.Text = TrackBar1.Value
    End Sub
End Class
