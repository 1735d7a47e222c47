Imports System.IO

''' <summary>
''' La fenêtre de fermeture, montrée quand on quitte le lecteur (Form1, Form8, Form12, Form21,
''' Form25): elle enregistre l'historique de Form1 puis termine le programme. Une mise à jour
''' téléchargée et remise à plus tard (misdlok = 1) s'installe à ce moment.
''' </summary>
Public Class fermature
    Private Sub fermature_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' L'historique est écrit tout de suite: quand Form1 se ferme elle-même, elle n'existe plus
        ' au tick de Timer1.
        Dim writer As StreamWriter
        writer = New StreamWriter(historique)
        For Each elem1 In Form1.ListBox1.Items
            writer.WriteLine(elem1)
        Next
        writer.Close()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        If misdlok = 1 Then
            Try
                Process.Start(misajours & "lecteur média update.exe")
            Catch ex As Exception
            End Try
        End If
        End
    End Sub
End Class
