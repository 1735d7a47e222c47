' Unzips a downloaded season archive for the series chosen on formséries, renames the extracted
' files into numbered episode names, then restores formséries' controls and tells the user the
' download is done. Loading themes the form, creates the target folder and starts
' BackgroundWorker1, which unzips off the UI thread; its completion handler does the renaming,
' cleanup and notification. The dl flag is 1 from load until completion, and the Closing handler
' refuses to close while it is set.
Option Explicit On
Imports System.IO
Imports System.Media
Imports System.IO.Compression
Public Class Form190
    Dim sele As String = ""
    Dim dl As Integer = 0 'si téléchargement en cours
    ''' <summary>
    ''' These paths are built when the form is created, so formséries.nom and its ComboBox1
    ''' selection must already be set by then; the archive sits beside a folder of the same name.
    ''' </summary>
    Dim dosarchi As String = dossérie & "/" & formséries.nom & "/" & formséries.ComboBox1.SelectedItem & ".zip"
    Dim dosarter As String = dossérie & "/" & formséries.nom & "/" & formséries.ComboBox1.SelectedItem & "/"
    Private Sub Form190_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim themech As String() = IO.File.ReadAllLines(théme)
        If themech(0) = 2 Then
            'theme
            Me.ProgressBar1.BackColor = Color.FromArgb(64, 64, 64)
            Me.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf themech(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.ProgressBar1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        Else

        End If
        dl = 1
        Directory.CreateDirectory(dossérie & "/" & formséries.nom & "/" & formséries.ComboBox1.SelectedItem)
        sele = formséries.ComboBox1.SelectedItem

        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ZipFile.ExtractToDirectory(dosarchi, dosarter)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Dim i As Integer = 1
        Try
            ' Episodes are numbered from 1 in the order Directory.GetFiles returns them, so the
            ' third file becomes nom, sele and "Épisode 3.m4v"; the first failure ends the loop
            ' and later files keep their names.
            For Each file As String In System.IO.Directory.GetFiles(dossérie & "/" & formséries.nom & "//" & sele)
                Dim ifil As New FileInfo(file)
                My.Computer.FileSystem.RenameFile(dossérie & "/" & formséries.nom & "//" & sele & "/" & ifil.Name, formséries.nom & " " & sele & " Épisode " & i & ".m4v")
                i += 1
            Next
        Catch ex As Exception

        End Try
        File.Delete(dossérie & "/" & formséries.nom & "/" & sele & ".zip")
        dl = 0
        formséries.dl = 0
        ProgressBar1.Style = ProgressBarStyle.Continuous
        ProgressBar1.Value = 0
        formséries.PictureBox2.Hide()
        formséries.PictureBox3.Show()
        formséries.CircularProgressBar1.Hide()
        formséries.ComboBox1.Enabled = True
        formséries.ComboBox2.Enabled = True
        formséries.Button1.Enabled = True
        formséries.Label9.Hide()
        formséries.Text = formséries.nom
        Form1.min = Form1.minmax
        Form1.Timer6.Start()
        ' A ticked CheckBox1 is cleared and Form92 is shown instead of the sound or message.
        If formséries.CheckBox1.Checked = True Then
            formséries.CheckBox1.Checked = False
            formséries.CheckBox1.Hide()
            Me.Close()
            Form92.ShowDialog()
            Exit Sub
        End If

        Dim settingsfin As String() = IO.File.ReadAllLines(Form1.settingseries)
        ' The first line of the series settings file picks the ending: 1 plays a sound and shows
        ' the message, 0 shows only the message, and anything else opens Form74 with startserie
        ' set to 1.
        If settingsfin(0) = 1 Then
            Dim player As SoundPlayer = New SoundPlayer(My.Resources.fin_de_téléchargement) ' création de l'objet SoundPlayer
            player.Play() 'lecture du son
            formséries.CheckBox1.Hide()
            MsgBox("Téléchargement terminer", vbOKOnly + vbInformation, Nothing)
            Me.Close()
        ElseIf settingsfin(0) = 0 Then
            formséries.CheckBox1.Hide()
            MsgBox("Téléchargement terminer", vbOKOnly + vbInformation, Nothing)
            Me.Close()
        Else
            Form74.startserie = 1
            Form74.ShowDialog()
            Me.Close()
        End If
    End Sub

    Private Sub Form190_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If dl = 1 Then
            e.Cancel = True
            MsgBox("Merci de patienter finalisation du téléchargement en cours...", vbOKOnly + vbExclamation, Nothing)
            Exit Sub
        Else

        End If
    End Sub
End Class
