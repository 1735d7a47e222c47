Imports System.ComponentModel, System.IO
Public Class Form85
    ''' <summary>
    ''' Saves the typed URL or stream as the whole content of flux.txt, overwriting any earlier
    ''' value. The path is built by plain string concatenation: radio, then the item selected in
    ''' Form3.ComboBox6, then "\flux.txt", with no separator added between the first two parts.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim radiox As String = radio
        Dim comb As Object = Form3.ComboBox6.SelectedItem
        Dim x As String = radiox & comb & "\flux.txt"
        Dim sw As New StreamWriter(x)
        sw.WriteLine(TextBox1.Text)
        sw.Close()
        ' Reading the file back makes the Form3 label show what was actually stored. An empty text
        ' box still writes one empty line, so lines(0) exists and holds an empty string.
        Dim lines() As String = File.ReadAllLines(x)
        Form3.Label11.Text = "URL / Flux: " & lines(0)
        MsgBox("L’URL / FLUX a bien été modifier", MsgBoxStyle.Information)
        Me.Close()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' An exception and a ping that returns False both show the offline message.
            If My.Computer.Network.Ping("www.Google.com") Then
                internet()
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
        End Try
    End Sub
    Sub internet()
        ' Acts as a toggle for Button2. When the player is stopped, undefined or ready, it starts
        ' the test. Any other state, such as playing or buffering, takes the Else branch, which
        ' stops playback and restores the button caption.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsUndefined Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsReady Then
            If TextBox1.Text = "" Then
                MsgBox("Merci enter une URL ou un flux", MsgBoxStyle.Exclamation)
            Else
                Try
                    ' Assigning the URL hands the stream to the player. Failures the player
                    ' reports later arrive in the MediaError handler, not in this Catch.
                    AxWindowsMediaPlayer1.URL = TextBox1.Text
                    Button2.Text = "Arrêter le teste de la radio"
                    ' The timer drives Timer1_Tick, which refreshes Label2 and Label3 while the
                    ' test runs.
                    Timer1.Start()
                    Label2.Show()
                    Label3.Show()
                Catch ex As Exception
                    MsgBox("Merci entrer une URL ou un flux valide", MsgBoxStyle.Exclamation)
                End Try
            End If
        Else
            Button2.Text = "Tester la radio"
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            Timer1.Stop()
            Label2.Hide()
            Label3.Hide()
        End If
    End Sub
    Private Sub Form85_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first line of the theme file is read. It is compared with the numbers 2 and 3
        ' through VB's implicit conversion. Any other value keeps the colors set in the designer.
        Dim mot As String() = File.ReadAllLines(théme)
        If mot(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
        ElseIf mot(0) = 3 Then
            ' Every background uses Form1's colorback ARGB components, and every text color uses
            ' its themeforecolo components, so this form follows Form1's custom palette.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else
        End If
        ' The player control stays hidden. Only its status and position texts are shown, through
        ' the labels.
        AxWindowsMediaPlayer1.Hide()
        Label2.Hide()
        Label3.Hide()
    End Sub
    ''' <summary>
    ''' Runs when the player reports a bad stream. It stops playback, hides the status labels and
    ''' resets the caption, so the next click on Button2 starts a new test.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_MediaError(sender As Object, e As AxWMPLib._WMPOCXEvents_MediaErrorEvent) Handles AxWindowsMediaPlayer1.MediaError
        MsgBox("L’URL / le flux n'est pas valide ou expirés", MsgBoxStyle.Information)
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Label2.Hide()
        Label3.Hide()
        Button2.Text = "Tester la radio"
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Copies the player's status text and its formatted playback position on each tick.
        Label2.Text = AxWindowsMediaPlayer1.status
        Label3.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
    End Sub
    ''' <summary>
    ''' Resets the form on closing, so the next opening starts with an empty box, no playback and
    ''' the start caption.
    ''' </summary>
    Private Sub Form85_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        TextBox1.Clear()
        Label2.Hide()
        Label3.Hide()
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Button2.Text = "Tester la radio"
    End Sub

End Class
