Public Class test
    Private Sub test_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        WebView21.Source = New Uri(TextBox1.Text, UriKind.Absolute)
    End Sub
End Class
