''' <summary>
''' Ouvre une adresse du réseau (http://…, \\serveur\…) dans le lecteur principal.
''' </summary>
Public Class Form34
    Private Sub Form34_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim arrLines2 As String() = IO.File.ReadAllLines(variable.théme)
        ' This applies the same theme rule as the other forms, with 2 for dark grey and 3 for
        ' Form1's custom colours, here over the button, label and text box.
        If arrLines2(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
        ElseIf arrLines2(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only an empty box is refused. Any other text is passed to the player unchecked.
        If TextBox1.Text = "" Then
            MsgBox("Vous devez entrer une adresse", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Assigning URL makes the media player control load the address. The value is then read
        ' back from the player into Form1's text box.
        Form1.AxWindowsMediaPlayer1.URL = TextBox1.Text
        Form1.AjoutéAuFavorisToolStripMenuItem.Enabled = True
        Form1.TextBox1.Text = Form1.AxWindowsMediaPlayer1.URL
        ' These steps put Form1 into its playing state: the play item is disabled, while pause,
        ' stop, full screen, speed, favourites and the other controls are enabled.
        Form1.PictureBox2.Hide()
        Form1.PictureBox7.Hide()
        Form1.PictureBox1.Hide()
        Form1.PictureBox4.Show()
        Form1.VitesseToolStripMenuItem.Enabled = True
        Form1.AllaiAToolStripMenuItem.Enabled = True
        Form1.PictureBox5.Enabled = True
        Form1.PictureBox6.Enabled = True
        Form1.PictureBox7.Enabled = True
        Form1.PlayToolStripMenuItem1.Enabled = False
        Form1.PauseToolStripMenuItem.Enabled = True
        Form1.StopToolStripMenuItem.Enabled = True
        Form1.PleinToolStripMenuItem.Enabled = True
        ' The title joins lecteurnom with the name of the player's current media, so it depends on
        ' the media set just above.
        Form1.Text = lecteurnom & ": " & Form1.AxWindowsMediaPlayer1.currentMedia.name
        Me.Close()
    End Sub
End Class
