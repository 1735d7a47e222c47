' Opens Les_enquêtes_du_commissaire_Jérôme_2 modally when Button1 is clicked.
Partial Public Class Les_enquêtes_du_commissaire_Jérôme

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' ShowDialog blocks this handler until that dialog closes.
        Les_enquêtes_du_commissaire_Jérôme_2.ShowDialog()
    End Sub
End Class
