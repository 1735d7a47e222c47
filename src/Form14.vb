Imports System.IO
Imports System.Net

''' <summary>
''' Envoyer un message au développeur (Form6, à propos du lecteur): le message part par mail, comme les
''' autres mails du lecteur (serveur mail48.lwspanel.com, port 587).
''' </summary>
Public Class Form14
    ''' <summary>
    ''' The same theme rule as the other windows applies: 2 is dark, 3 uses Form1's colours, and any
    ''' other value leaves the designer colours. Both text boxes are recoloured along with the
    ''' labels.
    ''' </summary>
    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim a As String() = IO.File.ReadAllLines(théme)
        If a(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
            TextBox2.BackColor = Color.FromArgb(64, 64, 64)
            TextBox2.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf a(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty subject or an empty message stops here, before the profile is read or the
        ' network is used.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MsgBox("Merci d'écrire l'objet et le message", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            'le compte connecté (compteco vaut 0 sans compte)
            Dim utilisateur As String = nomprofils
            If File.Exists(compteco) Then
                Dim compteactuel As String = File.ReadAllLines(compteco)(0)
                If compteactuel <> "0" Then
                    utilisateur = compteactuel
                End If
            End If
            Dim client As New WebClient
            ' The account password is downloaded again on every send. If the server cannot be
            ' reached here, control jumps to the Catch and no mail is built.
            Dim pass As String = client.DownloadString("http://files.player.example/app/passmail.txt")
            Dim mymail As New System.Net.Mail.MailMessage
            Dim mailsmtp As New System.Net.Mail.SmtpClient("mail48.lwspanel.com")
            ' The body is a header line naming the sender and vr2, then a blank line, then the
            ' text typed in TextBox2.
            Dim monmessage As String = "Message de: " & utilisateur & " (lecteur média version " & vr2 & ")" & ControlChars.CrLf & ControlChars.CrLf & TextBox2.Text
            mymail.From = New System.Net.Mail.MailAddress("noreply@player.example") ' envoyeur 
            mymail.To.Add("contact@player.example")                                ' destinataire
            mymail.Subject = "Message au développeur: " & TextBox1.Text            ' objet du mEssage
            mymail.Body = monmessage                                              ' Corps du message
            ' The string "587" is converted to an Integer. EnableSsl makes SmtpClient start TLS on
            ' this port before it authenticates.
            mailsmtp.Port = "587"
            mailsmtp.Credentials = New System.Net.NetworkCredential("noreply@player.example", pass)
            mailsmtp.EnableSsl = True
            ' Send is synchronous, so the window stays unresponsive until the server answers. On
            ' any exception both text boxes keep their content, so the user can try again.
            mailsmtp.Send(mymail)
            MsgBox("Votre message a bien été envoyé", MsgBoxStyle.Information)
            ' The fields are cleared only after a successful send.
            TextBox1.Clear()
            TextBox2.Clear()
            Me.Close()
        Catch ex As Exception
            MsgBox("Votre message n'a pas pu être envoyé", MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
