Public Class test
    Private Sub test_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim target As Uri = Nothing
        If Uri.TryCreate(TextBox1.Text, UriKind.Absolute, target) Then
            WebView21.Source = target
        End If
    End Sub
End Class
