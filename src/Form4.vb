Imports System.IO
Public Class Form4

    ''' <summary>
    ''' lançer vaut 1 tant que le lecteur tourne et 0 après une fermeture normale: s'il vaut encore 1,
    ''' la dernière fermeture a échoué et la réparation automatique (Form84) s'ouvre à la place du démarrage.
    ''' </summary>
    Private Sub Form4_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If File.Exists(lançer) AndAlso File.ReadAllLines(lançer)(0) = 1 Then
            Form84.Show()
        Else
            Form11.Show()
        End If
    End Sub
End Class
