' Zips a folder into a timestamped backup archive on a background thread as soon as the form
' loads, then records the backup's date and time in a small text file. When the worker finishes,
' the form refreshes another form's backup list and "last backup" label from those files, or
' reports the error. A flag blocks closing the form until the worker has completed.
Imports System.ComponentModel
Imports System.IO
Public Class Form182
    ''' <summary>
    ''' Holds 1 while the backup runs and is set to 0 only in RunWorkerCompleted, which lets
    ''' Form182_Closing allow the form to close.
    ''' </summary>
    Dim dl As Integer = 1
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The archive name uses unpadded day, month, hour and minute, so a backup at 9:05 gives
        ' "9h5".
        IO.Compression.ZipFile.CreateFromDirectory(repertoireavis, mesbacup & "\lecteur média backup" & " du " & Today.Day & "-" & Today.Month & "-" & Today.Year & " a " & TimeOfDay.Hour & "h" & TimeOfDay.Minute & ".zip")
        ' Writes a flag line of 1, then day, month, year, hour and minute; RunWorkerCompleted
        ' reads these back by index 0 to 5.
        Dim [cdate] As New StreamWriter(lastedbackup)
        [cdate].WriteLine(1)
        [cdate].WriteLine(Today.Day)
        [cdate].WriteLine(Today.Month)
        [cdate].WriteLine(Today.Year)
        [cdate].WriteLine(TimeOfDay.Hour)
        [cdate].WriteLine(TimeOfDay.Minute)
        [cdate].Close()
    End Sub
    Private Sub Form182_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim themetoload As String() = File.ReadAllLines(théme)
        If themetoload(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf themetoload(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Cleared before the error check so that the Me.Close calls below are not cancelled by
        ' Form182_Closing.
        dl = 0
        If e.Error IsNot Nothing Then
            MsgBox("La sauvegarde a échoué : " & e.Error.Message, MsgBoxStyle.Critical)
            Me.Close()
            Return
        End If
        MsgBox("La sauvegarde c'est effectuer avec sucées", MsgBoxStyle.Information)
        Form3.ListBox5.Items.Clear()
        For Each s As String In Directory.GetFiles(mesbacup)
            Dim MyFile As New FileInfo(s)
            Form3.ListBox5.Items.Add(MyFile.Name)
        Next
        Dim datelastedbackup As String() = File.ReadAllLines(lastedbackup)
        ' The first line is the flag that DoWork writes as 1, so a completed backup shows the
        ' label.
        If datelastedbackup(0) = 1 Then
            Form3.Label41.Text = "Dernière sauvegarde: " & "Le " & datelastedbackup(1) & "/" & datelastedbackup(2) & "/" & datelastedbackup(3) & " a " & datelastedbackup(4) & "h" & datelastedbackup(5)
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

    Private Sub Form182_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        If dl = 1 Then
            e.Cancel = True
            MsgBox("Une sauvegarde est en cours, merci de patienter", MsgBoxStyle.Information)
        Else

        End If
    End Sub
End Class
