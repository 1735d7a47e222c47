''' <summary>
''' Shows details about what Form1 is currently playing, using the text in Form1's TextBox1 and the
''' current media of its player control. On load, the form reads the first line of the theme file to
''' set its colors, then calls langfr, which picks a branch from how that text ends or what it
''' contains. Known file types fill in the name, duration and format labels and choose which picture
''' box is visible. Station names open another form modally and then close this one. Unrecognised
''' text shows a message and closes the form.
''' </summary>
Public Class Form5
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Shows the full title text in an information box.
        MsgBox(Label2.Text, MsgBoxStyle.Information)
    End Sub
    Public Sub langfr()
        ' The checks run in order and the first match wins. EndsWith here is case-sensitive, so
        ' text ending in ".MP4" does not match this branch and falls through to the later checks.
        If Form1.TextBox1.Text.EndsWith(".mp4") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "MP4"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.EndsWith(".mkv") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "MKV"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.EndsWith(".avi") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "AVI"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.EndsWith(".mov") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "MOV"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.EndsWith(".wmv") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "WMV"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.EndsWith(".mp3") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "mp3"
            PictureBox1.Hide()
            PictureBox2.Show()
        ElseIf Form1.TextBox1.Text.EndsWith("RFM") Then
            Form54.ShowDialog()
            Me.Close()

        ElseIf Form1.TextBox1.Text.EndsWith("RMC") Then
            Form55.ShowDialog()
            Me.Close()

        ElseIf Form1.TextBox1.Text.EndsWith("Chérie") Then
            Form56.ShowDialog()
            Me.Close()

        ElseIf Form1.TextBox1.Text.EndsWith("Nostalgie France") Then

            Form57.ShowDialog()
            Me.Close()
        ElseIf Form1.TextBox1.Text.EndsWith("NRJ France") Then

            Form58.ShowDialog()
            Me.Close()
        ElseIf Form1.TextBox1.Text.EndsWith("Rire & Chansons") Then
            Form59.ShowDialog()
            Me.Close()

        ElseIf Form1.TextBox1.Text.EndsWith("France Info") Then
            Form60.ShowDialog()
            Me.Close()

        ElseIf Form1.TextBox1.Text.EndsWith("Fun Radio France") Then
            Form61.ShowDialog()
            Me.Close()

        ElseIf Form1.TextBox1.Text.EndsWith("RTL") Then
            Form62.ShowDialog()
            Me.Close()
        ElseIf Form1.TextBox1.Text.EndsWith("Ouï FM") Then
            Form63.ShowDialog()
            Me.Close()
        ElseIf Form1.TextBox1.Text.EndsWith(".ts") Then
            Label2.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "ts"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.EndsWith("radio") Then
            Form86.ShowDialog()
            Me.Close()
        ElseIf Form1.TextBox1.Text.Contains("film") Then
            Dim title As String
            ' The title is the text with every "film" removed. For example, "Matrix film" gives
            ' "Matrix ", and the trailing space is kept.
            title = Form1.TextBox1.Text.Replace("film", "")
            Label2.Text = title
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "Film streaming"
            PictureBox1.Show()
            PictureBox2.Hide()
        ElseIf Form1.TextBox1.Text.Contains("série") Then
            Dim title As String
            title = Form1.TextBox1.Text.Replace("série", "")
            Label2.Text = title
            Label4.Text = Form1.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "Séries streaming"
            PictureBox1.Show()
            PictureBox2.Hide()
        Else
            ' The fallback when no ending or keyword matches. The form closes again right after
            ' the message.
            MsgBox("Aucun média a été lancé", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Expects the theme file to have at least one line, because only the first line is read.
        Dim theme As String() = IO.File.ReadAllLines(variable.théme)
        ' The string line is compared with a number, so VB converts the text to a number first. A
        ' value of 2 gives a fixed dark gray background with white text.
        If theme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            Label6.ForeColor = Color.White
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox2.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf theme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        Else

        End If
        ' This runs after the colors are set, so the labels are filled from the player's current
        ' media at the moment the form loads.
        langfr()
    End Sub
End Class
