''' <summary>
''' Form whose button opens the default instance from My.Forms modally and waits until it closes.
''' </summary>
Public Class le_mystere_du_cercle_rouge
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Forms.le_mystère_du_cercle_rouge_2.ShowDialog()
    End Sub
End Class
