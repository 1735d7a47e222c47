Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Téléchargement de la mise à jour quand elle s'installe toute seule (testdev2 = 1): le chemin de Form72
''' sans ses boutons, avec le paquet de développement quand form162misdev vaut 1. Pendant le
''' téléchargement misdlno vaut 1 (les fenêtres du lecteur ne se ferment pas). À la fin l'installateur est
''' téléchargé lui aussi, lancé, et le lecteur se termine comme avec Form72; sauf si l'installation a été
''' remise à la fermeture du lecteur par Form1.NotifyIcon3 (misdlok = 1).
''' </summary>
Public Class Form162
    ''' <summary>
    ''' misa is 1 while a download is running. Form162_Closing cancels any close while it is 1. Only
    ''' echec and a fully successful completion reset it.
    ''' </summary>
    Private misa As Integer = 0
    ''' <summary>
    ''' This field is public, so it is set before the window is shown. The branch order in Shown
    ''' gives vrportable = 1 priority: form162misdev = 1 with vrportable = 1 still downloads the
    ''' portable package.
    ''' </summary>
    Public form162misdev As Integer = 0
    ''' <summary>
    ''' The field is declared WithEvents so the progress and completion handlers below attach to it.
    ''' Each Shown replaces it with a new client.
    ''' </summary>
    Private WithEvents téléchargerfr As WebClient

    Private Sub Form162_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim theme() As String
        theme = System.IO.File.ReadAllLines(variable.théme)

        If theme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label3.ForeColor = Color.White
        ElseIf theme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
    End Sub

    ''' <summary>
    ''' The package download is started in Shown rather than Load, so the window is already
    ''' displayed before the synchronous text-file downloads hold the UI thread.
    ''' </summary>
    Private Sub Form162_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ProgressBar1.Value = 0
        Label3.Text = "0 %"
        misa = 1
        misdlno = 1
        Try
            ' An old versiontemps.txt is deleted first, so the copy on disk is always the one just
            ' fetched.
            If File.Exists(misajours & "versiontemps.txt") Then
                File.Delete(misajours & "versiontemps.txt")
            End If
            If form162misdev = 0 And vrportable = 0 Then
                My.Computer.Network.DownloadFile("http://update.player-site.example/app/newversion.txt", misajours & "versiontemps.txt")

                Dim client As New WebClient()
                Dim adresselien As String = client.DownloadString("http://update.player-site.example/app/telechargement%20v2.txt")

                téléchargerfr = New WebClient()
                ' DownloadFileTaskAsync returns at once and the task is not awaited. Its failures
                ' arrive in DownloadFileCompleted through e.Error, not in this Catch.
                téléchargerfr.DownloadFileTaskAsync(New Uri(adresselien), misajours & "mis a jours.zip")
            ElseIf vrportable = 1 Then
                téléchargerfr = New WebClient()
                téléchargerfr.DownloadFileTaskAsync(New Uri("http://update.player-site.example/app/version portable.zip"), misajours & "mis a jours.zip")
            Else
                My.Computer.Network.DownloadFile("http://update.player-site.example/app/newversion.txt", misajours & "versiontemps.txt")

                téléchargerfr = New WebClient()
                téléchargerfr.DownloadFileTaskAsync(New Uri("http://update.player-site.example/app/mis a jours dev.zip"), misajours & "mis a jours.zip")
            End If
        Catch ex As Exception
            echec()
        End Try
    End Sub

    Private Sub téléchargerfr_DownloadProgressChanged(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged
        ' The percentage goes to both the bar and the label; for example, 42 shows as "42 %".
        ProgressBar1.Value = e.ProgressPercentage()
        Label3.Text = e.ProgressPercentage() & " %"
    End Sub

    Private Sub téléchargerfr_DownloadFileCompleted(ByVal sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted
        If e.Error IsNot Nothing Then
            echec()
            Exit Sub
        End If
        Try
            ' The widgets update flag is set to 0 before the installer is fetched.
            Dim newMyFile1 As New System.IO.StreamWriter(dosparamètres & "\widgets\mis a jours.txt")
            newMyFile1.WriteLine(0)
            newMyFile1.Close()

            If File.Exists(misajours & "lecteur média update.exe") Then
                File.Delete(misajours & "lecteur média update.exe")
            End If
            ' The installer is downloaded synchronously, after the package is complete.
            My.Computer.Network.DownloadFile("http://update.player-site.example/app/lecteur média update.exe", misajours & "lecteur média update.exe")
        Catch ex As Exception
            echec()
            Exit Sub
        End Try
        ' Both flags are cleared only once the package and the installer have both arrived.
        misa = 0
        misdlno = 0

        'remise à la fermeture du lecteur par NotifyIcon3 (Form1): fermature lancera l'installateur
        If misdlok = 1 Then
            ' The installer is left for the player's shutdown to launch.
            Me.Close()
            Exit Sub
        End If

        'comme Form72: l'installateur remplace le lecteur, qui se termine
        Dim newMyFile As New System.IO.StreamWriter(misajours & "appli.txt")
        ' appli.txt records the application folder for the installer.
        newMyFile.WriteLine(My.Application.Info.DirectoryPath)
        newMyFile.Close()

        Dim newMyFile5 As New System.IO.StreamWriter(lançer)
        newMyFile5.WriteLine(0)
        newMyFile5.Close()

        Form1.NotifyIcon1.Visible = False
        Form1.NotifyIcon3.Visible = False

        Dim telecharger() As String
        telecharger = System.IO.File.ReadAllLines(dosparamètres & "\widgets\lançer.txt")
        ' When the widgets launch flag is 1, widgets.exe is killed. The flag is then set to 0
        ' either way.
        If telecharger(0) = 1 Then
            Form72.killProcess("widgets.exe")
        End If

        Dim newMyFile7 As New System.IO.StreamWriter(dosparamètres & "\widgets\lançer.txt")
        newMyFile7.WriteLine(0)
        newMyFile7.Close()

        Try
            ' End stops the whole application as soon as the installer starts. If Process.Start
            ' throws, Timer1 keeps retrying.
            Process.Start(misajours & "lecteur média update.exe")
            End
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped before each attempt, so ticks do not pile up while a start is in
        ' progress. A failed attempt restarts it, which means retries continue with no limit.
        Timer1.Stop()
        Try
            Process.Start(misajours & "lecteur média update.exe")
            End
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Le téléchargement n'a pas abouti: le lecteur peut de nouveau se fermer et rien n'est proposé.
    ''' </summary>
    Sub echec()
        ' The flags are reset before Me.Close; with misa still 1, Form162_Closing would cancel the
        ' close.
        misa = 0
        misdlno = 0
        Form1.NotifyIcon3.Visible = False
        Form1.NotifyIcon1.BalloonTipTitle = "Mise à jour"
        Form1.NotifyIcon1.BalloonTipText = "Le téléchargement de la mise à jour a échoué"
        Form1.NotifyIcon1.ShowBalloonTip(0)
        Me.Close()
    End Sub

    Private Sub Form162_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' A close requested while misa is 1 is refused, so the download keeps its window and its
        ' handlers.
        If misa = 1 Then
            e.Cancel = True
            MsgBox("Merci de patienter un téléchargement et en cours", MsgBoxStyle.Exclamation)
        Else

        End If
    End Sub
End Class
