''' <summary>
''' Information du média pour la playlist: le jumeau de Form68 pour Form12, qui ne joue que des
''' mp3 (Form12.TextBox2 tient le chemin de la musique en cours).
''' </summary>
Public Class Form69

    ''' <summary>
    ''' Le nom peut dépasser la largeur de la fenêtre: un clic l'affiche en entier.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

        MsgBox(Label2.Text, MsgBoxStyle.Information)

    End Sub

    Sub langfr()

        If Form12.TextBox2.Text.EndsWith(".mp3") = True Then
            Label2.Text = Form12.AxWindowsMediaPlayer1.currentMedia.name
            Label4.Text = Form12.AxWindowsMediaPlayer1.currentMedia.durationString
            Label6.Text = "mp3"
            PictureBox2.Show()
        Else
            MsgBox("Aucun média a été lancé", MsgBoxStyle.Information)
            Me.Close()
        End If

    End Sub

    Private Sub Form69_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim themeuti() As String
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        themeuti = System.IO.File.ReadAllLines(théme)

        If themeuti(0) = 2 Then
            Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)

            Label1.ForeColor = System.Drawing.Color.White
            Label2.ForeColor = System.Drawing.Color.White
            Label3.ForeColor = System.Drawing.Color.White
            Label4.ForeColor = System.Drawing.Color.White
            Label5.ForeColor = System.Drawing.Color.White
            Label6.ForeColor = System.Drawing.Color.White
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

        End If

        ' Après le thème; peut fermer la fenêtre avant qu'elle s'affiche.
        langfr()

    End Sub
End Class
