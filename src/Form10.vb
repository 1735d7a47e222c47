''' <summary>
''' A small dialog whose Closed handler shows Form1 again however the form is closed, so Form1
''' reappears after every close; Button1 reads CheckBox1 and then closes the form.
''' </summary>
Public Class Form10
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim messageok As Integer = 0
        Dim messageko As Integer = 2
        If CheckBox1.Checked = True Then
            messageok = 1
        Else
            CheckBox1.Checked = 0
            messageok = 0

        End If
        Me.Close()
    End Sub

    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Form10_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Form1.Show()
    End Sub
End Class
