''' <summary>
''' Les actions du système choisies dans les paramètres (Form3, fin du téléchargement des séries: Form74):
''' "verrouiller", "fermer-session", "veille-prolongee", "arreter". Elles ne touchent pas la machine
''' elle-même: elles passent par le programme "actionsysteme" placé à côté du lecteur, qui reçoit
''' l'action en argument.
''' </summary>
Public Class actionsysteme
    Public Shared Sub lancer(ByVal action As String)
        Try
            Process.Start(Application.StartupPath & "\actionsysteme", action)
        Catch ex As Exception
            MsgBox("une erreur est survenue", MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
