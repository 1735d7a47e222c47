Imports WMPLib

Partial Public Class Form16
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button3 As Button
    Friend WithEvents ListBox1 As ListBox


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Modal call; this handler resumes only after Form17 closes.
        Form17.ShowDialog()

    End Sub

    Private Sub Form16_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        Button3.Focus()

        ListBox1.Items.Clear()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' Also modal, blocking this window until Form71 closes.
        Form71.ShowDialog()


    End Sub

End Class
