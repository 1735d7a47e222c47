''' <summary>
''' Shows details of the media named in Form8's text box, or hands off to a station window. Load
''' first applies the theme from the first line of the théme file, then calls langfr. That method
''' inspects how Form8.TextBox1's text ends. An .mp3 path fills the labels from Form8's player, a
''' recognised station name opens that station's form modally and then closes this one, and anything
''' else reports that no media is running. Clicking Label2 repeats its text in a message box.
''' </summary>
Public Class Form68

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

        ' Repeats the media name that langfr put in Label2 in an information box.
        MsgBox(Label2.Text, MsgBoxStyle.Information)


    End Sub

    ''' <summary>
    ''' Checks run top to bottom and the first matching ending wins, so a new station whose name
    ''' ends with an existing one's must go above it. EndsWith here is case-sensitive, so "song.MP3"
    ''' skips the mp3 branch, matches no station and ends in the message branch.
    ''' </summary>
    Sub langfr()


        If Form8.TextBox1.Text.EndsWith(".mp3") = True Then
            ' Name and duration come from whatever Form8's player has loaded at the moment this
            ' form loads.
            Label2.Text = Form8.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form8.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "mp3"
            ' PictureBox2 is revealed in this branch and no other.
            PictureBox2.Show()

        ElseIf Form8.TextBox1.Text.EndsWith("RFM") Then
            ' ShowDialog blocks until the station form closes, and only then does Me.Close end
            ' this details window.
            Form54.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("RMC") Then
            Form55.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("Chérie") Then
            Form56.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("Nostalgie France") Then
            Form57.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("NRJ France") Then
            Form58.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("Rire & Chansons") Then
            Form59.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("France Info") Then
            Form60.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("Fun Radio France") Then
            Form61.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("RTL") Then
            Form62.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("Ouï FM") Then
            Form63.ShowDialog()
            Me.Close()

        ElseIf Form8.TextBox1.Text.EndsWith("radio") Then
            ' Checked last, so text ending in lowercase "radio" that no named station matched
            ' opens Form87.
            Form87.ShowDialog()
            Me.Close()
        Else
            ' Closing right after the message means this window never shows empty labels.
            MsgBox("Aucun média a été lancé", MsgBoxStyle.Information)
            Me.Close()
        End If

    End Sub

    Private Sub Form68_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim themeuti() As String
        ' As in Form63, an empty theme file makes themeuti(0) throw before langfr runs.
        themeuti = System.IO.File.ReadAllLines(théme)

        ' Theme 2 is fixed dark grey with white text, 3 copies Form1's custom colours, and other
        ' values keep the designer look.
        If themeuti(0) = 2 Then
            Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)


            Label1.ForeColor = System.Drawing.Color.White
            Label2.ForeColor = System.Drawing.Color.White
            Label3.ForeColor = System.Drawing.Color.White
            Label4.ForeColor = System.Drawing.Color.White
            Label5.ForeColor = System.Drawing.Color.White
            Label6.ForeColor = System.Drawing.Color.White
            ' PictureBox2 takes the form background colour so it blends in when shown.
            PictureBox2.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)


        ElseIf themeuti(0) = 3 Then

            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label6.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PictureBox2.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

        Else

        End If

        ' Called last so the labels are already themed before langfr fills them or closes the
        ' form.
        langfr()

    End Sub
End Class
