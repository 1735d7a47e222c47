' Shuts the application down and starts a follow-up program, either from the button or when the
' window closes. On load it applies a theme read from the theme file and reads the utility-time
' file to set util. Both exit paths first write 0 to the launch file and hide Form1's tray icon.
' When util is not 1, they stop widgets.exe if the widgets launch file reads 1, reset that file,
' start "widget restart", then start "rememarage" and end the process.
Imports System.ComponentModel
Imports System.IO

Public Class Form152
    ''' <summary>
    ''' Set to 1 only by Form152_Load when the utility-time file's first line is 1; it stays 0 if
    ''' loading throws.
    ''' </summary>
    Dim util As Integer = 0
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If util = 1 Then
            Dim fichierlançer As New StreamWriter(variable.lançer)
            fichierlançer.WriteLine(0)
            fichierlançer.Close()
            Form1.NotifyIcon1.Visible = False
            ' End terminates the whole process at once, so nothing after this call runs.
            Call Process.Start(Application.StartupPath & "\utilitaires")
            End
        Else
            Dim fichierlançer As New StreamWriter(variable.lançer)
            fichierlançer.WriteLine(0)
            fichierlançer.Close()
            Form1.NotifyIcon1.Visible = False
            Try
                Dim fh() As String = System.IO.File.ReadAllLines(variable.dosparamètres & "\widgets\lançer.txt")
                ' An empty file makes fh(0) throw; the empty Catch then skips the widget step, but
                ' rememarage still starts.
                If fh(0) = 1 Then
                    killProcess("widgets.exe")
                    Dim fichierwidgets As New StreamWriter(variable.dosparamètres & "\widgets\lançer.txt")
                    fichierwidgets.WriteLine(0)
                    fichierwidgets.Close()
                    Call Process.Start(Application.StartupPath & "\widget restart")
                Else
                End If
            Catch ex As Exception
            End Try
            Call Process.Start(Application.StartupPath & "\rememarage")
            End
        End If

    End Sub

    Private Sub Form152_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' With util at 1, closing only resets the flag and hides the icon; this handler starts
        ' nothing and does not call End.
        If util = 1 Then
            Dim fichierlançer As New StreamWriter(variable.lançer)
            fichierlançer.WriteLine(0)
            fichierlançer.Close()
            Form1.NotifyIcon1.Visible = False
        Else
            Dim fichierlançer As New StreamWriter(variable.lançer)
            fichierlançer.WriteLine(0)
            fichierlançer.Close()
            Form1.NotifyIcon1.Visible = False
            Try
                Dim fh() As String = System.IO.File.ReadAllLines(variable.dosparamètres & "\widgets\lançer.txt")
                If fh(0) = 1 Then
                    killProcess("widgets.exe")
                    Dim fichierwidgets As New StreamWriter(variable.dosparamètres & "\widgets\lançer.txt")
                    fichierwidgets.WriteLine(0)
                    fichierwidgets.Close()
                    Call Process.Start(Application.StartupPath & "\widget restart")
                Else
                End If
            Catch ex As Exception
            End Try
            Call Process.Start(Application.StartupPath & "\rememarage")
            End
        End If
    End Sub

    Private Sub Form152_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim thème() As String = System.IO.File.ReadAllLines(variable.théme)
            ' Theme 2 is a fixed dark gray, theme 3 takes ARGB parts from Form1 fields, and any
            ' other value keeps the designer colors.
            If thème(0) = 2 Then
                Me.BackColor = Color.FromArgb(64, 64, 64)
                Label1.ForeColor = Color.White
                Button1.BackColor = Color.FromArgb(64, 64, 64)
                Button1.ForeColor = Color.White
            ElseIf thème(0) = 3 Then
                Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
                Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
                Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
                Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Else
            End If
            ' This read shares the theme's Try block, so a missing or empty theme file also leaves
            ' util at 0.
            Dim dfhgtgh() As String = File.ReadAllLines(variable.utilitairetemps)
            If dfhgtgh(0) = 1 Then
                util = 1
            Else
                util = 0
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub killProcess(ByVal ProcessName As String)
        Dim sWmiDirectoryPath As String
        sWmiDirectoryPath = "winmgmts:root\cimv2"

        Dim oWmi As Object
        oWmi = GetObject(sWmiDirectoryPath)

        Dim sQuery As String
        ' Backslashes and single quotes are escaped so the name stays inside the quoted WQL
        ' literal.
        sQuery = "select * from win32_process where name='" & Replace(Replace(ProcessName, "\", "\\"), "'", "\'") & "'"

        Dim oResult As Object
        Dim oworkV As Object
        oResult = oWmi.execquery(sQuery)

        ' Every process matching the name is terminated, so all running instances are stopped, not
        ' just one.
        For Each oworkV In oResult
            oworkV.Terminate()
        Next
        oWmi = Nothing
    End Sub
End Class
