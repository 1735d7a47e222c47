Imports System.ComponentModel
Imports System.Net

Public Class Form72
    ''' <summary>
    ''' Acts as the busy flag: 1 from the moment a download starts until it fails or completes.
    ''' While it is 1, the Closing handler refuses to close the form.
    ''' </summary>
    Private misa As Integer = 0
    ''' <summary>
    ''' This is set from outside the form. With vrportable at 0, a value of 0 selects the first
    ''' branch of Button1_Click. Any other value selects the dev package, unless vrportable is 1.
    ''' </summary>
    Public form72misdev As Integer = 0

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()

    End Sub

    ''' <summary>
    ''' Chooses one of three packages from form72misdev and vrportable. Every branch saves its
    ''' package to the same "mis a jours.zip" under misajours, so the completion handler does not
    ''' need to know which branch ran.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If form72misdev = 0 And vrportable = 0 Then

            Try
                ' This download acts as a connectivity check. If it fails, the handler returns
                ' before misa, the buttons or the progress controls change, so the user can simply
                ' retry.
                My.Computer.Network.DownloadFile("http://update.player-site.example/app/newversion.txt", misajours & "versiontemps.txt")
            Catch ex As Exception
                MsgBox("Impossible de vérifier la mise à jour, vérifiez votre connexion", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            ' Locking the form happens before the async start, so the user cannot click again or
            ' close the form while the download is running.
            misa = 1
            Button1.Enabled = False
            Button2.Enabled = False
            ProgressBar1.Show()
            Label3.Show()

            Dim client As New WebClient()
            ' The zip's address is fetched synchronously as plain text and then used as the Uri
            ' below.
            Dim adresselien As String = client.DownloadString("http://update.player-site.example/app/telechargement%20v2.txt")

            téléchargerfr = New WebClient()
            ' The returned Task is not awaited. Progress and completion arrive only through the
            ' WithEvents handlers on téléchargerfr.
            téléchargerfr.DownloadFileTaskAsync(New Uri(adresselien), misajours & "mis a jours.zip")
        ElseIf vrportable = 1 Then

            ' The portable branch skips the version-file check and downloads a fixed package
            ' directly.
            misa = 1
            Button1.Enabled = False
            Button2.Enabled = False
            ProgressBar1.Show()
            Label3.Show()


            téléchargerfr = New WebClient()
            téléchargerfr.DownloadFileTaskAsync(New Uri("http://update.player-site.example/app/version portable.zip"), misajours & "mis a jours.zip")
        Else
            ' This branch is reached when form72misdev is non-zero and vrportable is not 1.
            Try
                My.Computer.Network.DownloadFile("http://update.player-site.example/app/newversion.txt", misajours & "versiontemps.txt")
            Catch ex As Exception
                MsgBox("Impossible de vérifier la mise à jour, vérifiez votre connexion", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            misa = 1
            Button1.Enabled = False
            Button2.Enabled = False
            ProgressBar1.Show()
            Label3.Show()

            téléchargerfr = New WebClient()
            téléchargerfr.DownloadFileTaskAsync(New Uri("http://update.player-site.example/app/mis a jours dev.zip"), misajours & "mis a jours.zip")

        End If
    End Sub

    ''' <summary>
    ''' Only the first line of the théme file is read. A value of 2 gives a fixed dark grey with
    ''' white text, and 3 takes ARGB values from Form1's fields. Anything else keeps the designer
    ''' colours, and an empty file throws on theme(0).
    ''' </summary>
    Private Sub Form72_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim theme() As String
        theme = System.IO.File.ReadAllLines(variable.théme)

        If theme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White

        ElseIf theme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = (Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB))
            Button1.ForeColor = (Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB))
            Button2.BackColor = (Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB))
            Button2.ForeColor = (Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB))
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else

        End If


        ' The progress controls stay hidden until Button1 starts a download.
        Label3.Hide()
        ProgressBar1.Hide()
        Form4.Hide()
    End Sub

    Private Sub téléchargerfr_DownloadProgressChanged(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged
        ' For example, a ProgressPercentage of 42 fills the bar to 42 and shows "42 %".
        ProgressBar1.Value = e.ProgressPercentage()
        Label3.Text = e.ProgressPercentage() & " %"

    End Sub

    ''' <summary>
    ''' Rethrowing e.Error sends a failed zip download to the same Catch as a failed updater
    ''' download. That Catch resets misa and re-enables the buttons, so the form can be closed
    ''' again.
    ''' </summary>
    Private Sub téléchargerfr_DownloadFileCompleted(ByVal sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted

            Try
                If e.Error IsNot Nothing Then Throw e.Error
                My.Computer.Network.DownloadFile("http://update.player-site.example/app/lecteur média update.exe", misajours & "lecteur média update.exe")
            Catch ex As Exception
                misa = 0
                Button1.Enabled = True
                Button2.Enabled = True
                MsgBox("Le téléchargement de la mise à jour a échoué", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try

            ' Before the updater starts, three files are written in order: 0 to widgets\mis a
            ' jours.txt, the application folder to appli.txt, and 0 to the lançer path.
            Dim newMyFile1 As New System.IO.StreamWriter(dosparamètres & "\widgets\mis a jours.txt")
            newMyFile1.WriteLine(0)
            newMyFile1.Close()
            misa = 0

            Dim newMyFile As New System.IO.StreamWriter(misajours & "appli.txt")
            newMyFile.WriteLine(My.Application.Info.DirectoryPath)
            newMyFile.Close()

            Dim newMyFile5 As New System.IO.StreamWriter(lançer)
            newMyFile5.WriteLine(0)
            newMyFile5.Close()

            Form1.NotifyIcon1.Visible = False

            Dim telecharger() As String
            ' The flag is read before being overwritten with 0 below. If the first line is 1,
            ' every widgets.exe process is terminated first.
            telecharger = System.IO.File.ReadAllLines(dosparamètres & "\widgets\lançer.txt")

            If telecharger(0) = 1 Then
                killProcess("widgets.exe")
            Else

            End If

            Dim newMyFile7 As New System.IO.StreamWriter(dosparamètres & "\widgets\lançer.txt")
            newMyFile7.WriteLine(0)
            newMyFile7.Close()

            Try
                ' If the updater starts, End terminates this whole application at once. If the
                ' start throws, Timer1 keeps retrying.
                Process.Start(misajours & "lecteur média update.exe")
                End
            Catch ex As Exception
                Timer1.Start()

            End Try

    End Sub

    Private Sub Form72_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Cancelling here keeps the form open, and its WebClient handlers alive, for as long as
        ' misa is 1.
        If misa = 1 Then
            e.Cancel = True
            MsgBox("Merci de patienter un téléchargement et en cours", MsgBoxStyle.Exclamation)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Each click assigns a fresh WebClient. The Handles clauses follow whichever instance this
    ''' field currently holds.
    ''' </summary>
    Private WithEvents téléchargerfr As WebClient


    ''' <summary>
    ''' Uses late-bound WMI to select Win32_Process entries whose name matches exactly, then calls
    ''' Terminate on each match. If nothing matches, nothing is terminated.
    ''' </summary>
    Public Sub killProcess(ByVal ProcessName As String) 'Ferme un processus
        Dim objWMIService = GetObject("winmgmts:root\cimv2")
        Dim colObjects = objWMIService.execquery("select * from win32_process where name='" & ProcessName & "'")
        Dim Process
        For Each Process In colObjects
            Process.Terminate()
        Next
        objWMIService = Nothing
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer stops before each attempt so that ticks cannot overlap. It restarts only on
        ' failure, so retries repeat at the timer's interval until the updater launches.
        Timer1.Stop()
        Try
            Process.Start(misajours & "lecteur média update.exe")
            End
        Catch ex As Exception
            Timer1.Start()

        End Try
    End Sub


End Class
