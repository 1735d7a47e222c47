''' <summary>
''' Navigates the WebView2 control to the address typed in TextBox1, ignoring text that is not a
''' valid absolute URI.
''' </summary>
Public Class test
    Private Sub test_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim adresse As Uri = Nothing
        If Uri.TryCreate(TextBox1.Text, UriKind.Absolute, adresse) Then
            WebView21.Source = adresse
        End If
    End Sub
End Class
