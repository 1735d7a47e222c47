''' <summary>
''' Shows an about box for the media player, styled from the saved theme when it loads. The first
''' line of the file at théme picks the palette: 2 gives fixed dark gray with white text, 3 copies
''' the ARGB components stored on Form1, and any other value keeps the designer colors. Button1
''' opens Form14 only after a successful ping. Button2 sets Form134.openmenu to 1 before showing
''' that form modally.
''' </summary>
Public Class Form6
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The file needs at least one line, and that first line must convert to a number for the
        ' comparisons below. For example, a line reading "3" takes the second branch.
        Dim a As String() = IO.File.ReadAllLines(théme)
        If a(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf a(0) = 3 Then
            ' Each Form1 field is one ARGB component, so each must lie between 0 and 255 or
            ' FromArgb throws. The back color is reused for the form, both buttons and the picture
            ' box, and the fore color is used for the text.
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        Else

        End If
        Label1.Text = "                       Lecteur média" & vbNewLine & "                       Version: " & vr2 & vbNewLine & "          Créer par veltator software"
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' An exception from the ping falls to the Catch, which shows the offline
            ' message.
            If My.Computer.Network.Ping("www.Google.com") Then
                Form14.ShowDialog()


            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", vbInformation, "Hors connexion")
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", vbInformation, "Hors connexion")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' openmenu is assigned before ShowDialog, so Form134 already sees the value when it opens.
        Form134.openmenu = 1
        Form134.ShowDialog()
    End Sub
End Class
