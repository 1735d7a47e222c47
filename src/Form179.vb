' Makes a timestamped zip of variable.repertoireavis inside variable.mesbacup as soon as the form
' loads, then saves the backup time as a six-line record. While dl is 1, the Closing handler
' refuses to close the form. The completion handler resets dl before either closing on error or
' updating Form3 from the backup folder and that record. It closes Form177 and this form only
' after that update.
Imports System.IO
Imports System.IO.Compression
Public Class Form179
    Dim dl As Integer = 1
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The name carries minute precision only. A repeat within the same minute collides with
        ' the existing zip, and the failure surfaces as e.Error in RunWorkerCompleted.
        ZipFile.CreateFromDirectory(variable.repertoireavis, variable.mesbacup & "\lecteur média backup du " & Today.Day & "-" & Today.Month & "-" & Today.Year & " a " & TimeOfDay.Hour & "h" & TimeOfDay.Minute & ".zip")
        ' The writer overwrites the previous record. The leading 1 is the flag that makes Form3
        ' show Label41.
        Dim lastedbackup As New StreamWriter(variable.lastedbackup)
        lastedbackup.WriteLine(1)
        lastedbackup.WriteLine(Today.Day)
        lastedbackup.WriteLine(Today.Month)
        lastedbackup.WriteLine(Today.Year)
        lastedbackup.WriteLine(TimeOfDay.Hour)
        lastedbackup.WriteLine(TimeOfDay.Minute)
        lastedbackup.Close()
    End Sub

    Private Sub Form179_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        ' This is a numeric comparison of the first theme line. A value of 2 selects dark gray and
        ' 3 selects Form1's stored colour; other values change nothing.
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        End If
        ' Started after the colour is applied, so the themed form is what shows during the backup.
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Reset first so the Me.Close calls below are not cancelled by Form179_Closing.
        dl = 0
        If e.Error IsNot Nothing Then
            MsgBox("La sauvegarde a échoué : " & e.Error.Message, vbCritical)
            Me.Close()
            Exit Sub
        End If
        MsgBox("La sauvegarde en cours c'est effectuer avec sucées", vbInformation)
        Form3.ListBox5.Items.Clear()
        ' Rebuilds ListBox5 from every file now in the backup folder, so the new zip appears
        ' alongside older ones.
        Dim countries() As String = Directory.GetFiles(variable.mesbacup)
        For Each donner As String In countries
            Dim file As New FileInfo(donner)
            Form3.ListBox5.Items.Add(file.Name)
        Next
        Dim lastedbackup As String() = File.ReadAllLines(variable.lastedbackup)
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

    Private Sub Form179_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This keeps the form open, whoever requests the close, until RunWorkerCompleted has set
        ' dl to 0.
        If dl = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours, merci de patienter", vbInformation)
        Else

        End If
    End Sub
End Class
