''' <summary>
''' Les livres du lecteur: chacun ouvre sa fiche, d'où le livre se lit. Form1 est caché pendant
''' que cette fenêtre est ouverte et revient à sa fermeture.
''' </summary>
Public Class e_books

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex = 0 Then
            Les_enquêtes_du_commissaire_Jérôme.ShowDialog()
        ElseIf ListBox1.SelectedIndex = 1 Then
            le_mystere_du_cercle_rouge.ShowDialog()
        Else
            MsgBox("Merci de sélectionner un livre", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub e_books_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Form1.Show()
    End Sub
End Class
