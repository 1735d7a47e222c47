Imports GoogleCast

Public Class diffuser

    Private Sub diffuser_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tablignes() As String = IO.File.ReadAllLines(théme)

        ' Only a first theme line equal to 2 changes the backdrop; any other value keeps the
        ' designer color.
        If tablignes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
        Else

        End If

        Dim locator = New DeviceLocator()

    End Sub
End Class
