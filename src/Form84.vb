' Shows a repair window that first paints itself from the active theme, then, once the user starts
' the repair, counts a progress bar up to 100 on a timer. At 100 it writes 0 into the file at
' variable.lançer, starts the rememarage program from the startup folder and ends the process.
' Theme mode 3 reads ARGB values from text files in a theme folder, recolours Form4 and stores
' them in Form1's shared colour fields. Closing the window is always refused, so the only exits
' are the two End statements.
Imports System.ComponentModel
Imports System.IO

Public Class Form84

    Private Sub Form84_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim themeser() As String
        Dim theme As String
        ' The first line of the theme file is compared to a number, so it is converted
        ' numerically: 2 selects the fixed dark grey look, 3 a custom theme, and any other value
        ' leaves the designer colours.
        theme = variable.théme
        themeser = IO.File.ReadAllLines(theme)
        If themeser(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
        ElseIf themeser(0) = 3 Then

            Dim themeperso() As String
            Dim themeperso2 As String
            themeperso2 = variable.themeselect

            ' The file named by variable.themeselect holds the custom theme's folder name on its
            ' first line. That name locates colorplans.txt and colorpolice.txt under
            ' variable.dostheme.
            themeperso = IO.File.ReadAllLines(themeperso2)
            Dim theme1 As String
            Dim fond2 As String
            Dim fond As String


            fond = variable.dostheme + "\" + themeperso(0) + "\" + "colorplans" + ".txt"
            theme1 = fond
            Dim colorfond1() As String
            colorfond1 = IO.File.ReadAllLines(theme1)
            Dim colorfondlecteuraxe As String
            Dim colorfondlecteurrouge As String
            Dim colorfondlecteurvert As String
            Dim colorfondlecteurbleu As String

            ' The first four lines are taken as alpha, red, green and blue. FromArgb converts each
            ' to an integer, and each must lie in 0 to 255; for example 255, 30, 30, 30 gives an
            ' opaque dark grey.
            colorfondlecteuraxe = colorfond1(0)
            colorfondlecteurrouge = colorfond1(1)
            colorfondlecteurvert = colorfond1(2)
            colorfondlecteurbleu = colorfond1(3)

            Me.BackColor = Color.FromArgb(colorfondlecteuraxe, colorfondlecteurrouge, colorfondlecteurvert, colorfondlecteurbleu)
            Form4.BackColor = Color.FromArgb(colorfondlecteuraxe, colorfondlecteurrouge, colorfondlecteurvert, colorfondlecteurbleu)
            Form4.PictureBox1.BackColor = Color.FromArgb(colorfondlecteuraxe, colorfondlecteurrouge, colorfondlecteurvert, colorfondlecteurbleu)
            Form4.PictureBox2.BackColor = Color.FromArgb(colorfondlecteuraxe, colorfondlecteurrouge, colorfondlecteurvert, colorfondlecteurbleu)

            ' Storing the channels in Form1 lets the buttons and labels below reuse the same
            ' background values.
            Form1.colorbackA = colorfondlecteuraxe
            Form1.colorbackR = colorfondlecteurrouge
            Form1.colorbackG = colorfondlecteurvert
            Form1.colorbackB = colorfondlecteurbleu

            'font police

            fond2 = variable.dostheme + "\" + themeperso(0) + "\" + "colorpolice" + ".txt"
            theme1 = fond2
            colorfond1 = IO.File.ReadAllLines(theme1)
            Dim colorfondlecteuraxe2 As String
            Dim colorfondlecteurrouge2 As String
            Dim colorfondlecteurvert2 As String
            Dim colorfondlecteurbleu2 As String

            colorfondlecteuraxe2 = colorfond1(0)
            colorfondlecteurrouge2 = colorfond1(1)
            colorfondlecteurvert2 = colorfond1(2)
            colorfondlecteurbleu2 = colorfond1(3)
            ' The colorpolice file uses the same four-line alpha, red, green, blue layout for the
            ' text colour.
            Me.ForeColor = Color.FromArgb(colorfondlecteuraxe2, colorfondlecteurrouge2, colorfondlecteurvert2, colorfondlecteurbleu2)
            Label1.ForeColor = Color.FromArgb(colorfondlecteuraxe2, colorfondlecteurrouge2, colorfondlecteurvert2, colorfondlecteurbleu2)

            Form1.themeforecoloA = colorfondlecteuraxe2
            Form1.themeforecoloR = colorfondlecteurrouge2
            Form1.themeforecoloG = colorfondlecteurvert2
            Form1.themeforecoloB = colorfondlecteurbleu2

            ' Reapplies the background from the Form1 fields just set, so it equals the colorplans
            ' values.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ' The progress controls stay hidden until Button1 starts the repair.
        Label2.Hide()
        ProgressBar1.Hide()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Keeps Form4 hidden for as long as Timer1 runs.
        Form4.Hide()
    End Sub

    Private Sub Form84_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Every close request is cancelled. End does not raise this event, so Button2 and the
        ' finished repair can still terminate the program.
        e.Cancel = True
        MsgBox("Merci d'attendre la fin de la réparation automatique", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Disabling both buttons blocks a second start or an exit while the count runs.
        Button1.Enabled = 0
        Button2.Enabled = 0
        Timer2.Start()
        ProgressBar1.Show()
        Label2.Show()

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Each tick advances ProgressBar2 by one, so starting from 0 it reaches 100 after 100
        ' ticks. The label is rewritten only from 50 onwards; for example, 73 shows "Réparation
        ' automatique 73%".
        ProgressBar2.Increment(1)
        If ProgressBar2.Value >= 50 Then
            Label2.Text = "Réparation automatique " + CStr(ProgressBar2.Value) + "%"
        End If
        If ProgressBar2.Value = 100 Then
            Timer2.Stop()
            ProgressBar1.Hide()
            Label2.Hide()
            Dim file As StreamWriter
            file = New StreamWriter(variable.lançer)
            file.WriteLine(0)
            file.Close()
            ProgressBar1.Hide()
            MsgBox("La réparation automatique a réussi avec sucés", MsgBoxStyle.Information)
            ' Starts rememarage from the executable's folder; the End that follows stops this
            ' process immediately.
            Process.Start(Application.StartupPath + "\rememarage")
            End
        End If
    End Sub
End Class
