Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class séries
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' ShowDialog is modal, so this form stays blocked until the dialog closes.
        selepagesseries.ShowDialog()
    End Sub
End Class
