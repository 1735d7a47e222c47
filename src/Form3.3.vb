' Unchecking CheckBox1 blanks and disables ComboBox1, and checking it re-enables the box with "50"
' selected.
Imports Guna.UI.WinForms
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            ' The text is set to a single space, so the box shows no value while it is disabled.
            ComboBox1.Text = " "
            ComboBox1.Enabled = False
        Else
            ComboBox1.Enabled = True
            ComboBox1.SelectedItem = "50"
        End If
    End Sub
End Class
