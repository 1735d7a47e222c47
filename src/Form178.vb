' Zips the folder at variable.repertoireavis into variable.mesbacup on a background worker started
' from Load, then records when the backup ran in the variable.lastedbackup file. The dl field
' stays 1 until the worker completes, and the Closing handler keeps the form open until then. On
' completion the form reports any error, or refreshes Form3's backup list, last-backup label and
' buttons, then closes Form177 and itself.
Imports System.IO
Imports System.IO.Compression
Public Class Form178
    Dim dl As Integer = 1
    ''' <summary>
    ''' Runs off the UI thread. The zip name only goes down to the minute, so a second run in the
    ''' same minute finds the file already there. The exception then arrives in RunWorkerCompleted
    ''' as e.Error. Day 3, month 2, 9:05 gives "…du 3-2-&lt;year&gt; a 9h5.zip", with no zero
    ''' padding.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ZipFile.CreateFromDirectory(variable.repertoireavis, variable.mesbacup & "\lecteur média backup du " & Today.Day & "-" & Today.Month & "-" & Today.Year & " a " & TimeOfDay.Hour & "h" & TimeOfDay.Minute & ".zip")
        ' StreamWriter replaces the file. It writes six lines (flag 1, day, month, year, hour,
        ' minute), which RunWorkerCompleted reads back by index.
        Dim lastedbackup As New StreamWriter(variable.lastedbackup)
        lastedbackup.WriteLine(1)
        lastedbackup.WriteLine(Today.Day)
        lastedbackup.WriteLine(Today.Month)
        lastedbackup.WriteLine(Today.Year)
        lastedbackup.WriteLine(TimeOfDay.Hour)
        lastedbackup.WriteLine(TimeOfDay.Minute)
        lastedbackup.Close()
    End Sub

    Private Sub Form178_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        ' The first line is converted to a number for the comparison. A value of 2 gives dark gray
        ' and 3 gives the ARGB colour held by Form1. Any other value keeps the designer colour.
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Cleared before any Me.Close call; otherwise Form178_Closing would cancel that close.
        dl = 0
        If e.Error IsNot Nothing Then
            MsgBox("La sauvegarde a échoué : " & e.Error.Message, vbCritical)
            Me.Close()
            Return
        End If
        MsgBox("La sauvegarde c'est effectuer avec sucées", vbInformation)
        ' This handler runs on the UI thread, so Form3's controls can be changed directly. The
        ' list shows file names only, without the folder path.
        Form3.ListBox5.Items.Clear()
        Dim countries() As String = Directory.GetFiles(variable.mesbacup)
        For Each donner As String In countries
            Dim file As New FileInfo(donner)
            Form3.ListBox5.Items.Add(file.Name)
        Next
        Dim lastedbackup As String() = File.ReadAllLines(variable.lastedbackup)
        ' Index 0 is the flag written by DoWork. Indexes 1 to 5 are rebuilt as day/month/year and
        ' hour"h"minute.
        If lastedbackup(0) = 1 Then
            Form3.Label41.Text = "Dernière sauvegarde: Le " & lastedbackup(1) & "/" & lastedbackup(2) & "/" & lastedbackup(3) & " a " & lastedbackup(4) & "h" & lastedbackup(5)
            Form3.Label41.Show()
        Else
            Form3.Label41.Hide()
        End If
        Form3.Button25.Text = "Modifier la sauvegarde"
        Form3.Button26.Show()
        Form3.Button31.Show()
        Form177.Close()
        Me.Close()
    End Sub

    Private Sub Form178_CausesValidationChanged(sender As Object, e As EventArgs) Handles Me.CausesValidationChanged

    End Sub

    Private Sub Form178_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This blocks every close, including the user's, while the worker has not yet completed.
        If dl = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours, merci de patienter", vbInformation)
        Else

        End If
    End Sub
End Class
