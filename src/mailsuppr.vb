Imports System.Net
Imports System.Text

''' <summary>
''' Prévient par mail l'utilisateur qui a publié un fichier que l'administrateur l'a supprimé.
''' Form25.srupperadmin remplit nomfile, typfile, userdladmin et publier puis ouvre la fenêtre.
''' </summary>
Public Class mailsuppr
    ''' <summary>
    ''' These four fields are filled by Form25.srupperadmin before the window opens: publier is the
    ''' publisher's account folder and is also used in the greeting, and userdladmin is the
    ''' administrator named in the mail.
    ''' </summary>
    Public nomfile As String = ""
    Public typfile As String = ""
    Public userdladmin As String = ""
    Public publier As String = ""

    Private Sub mailsuppr_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ArrListe() As String = System.IO.File.ReadAllLines(variable.théme)
        If ArrListe(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
        ElseIf ArrListe(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If

        ' The title and label are built from the fields, so they must be set before Load.
        Me.Text = "Prévenir: " & publier
        Label1.Text = typfile & ": " & nomfile & ControlChars.CrLf & "Motif de la suppression :"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' The publisher's mail.txt is downloaded into compte as mailtemps.txt; exceptions from
            ' mail() also land in this catch, so a bad download, decryption or SMTP failure all
            ' give the same message.
            My.Computer.Network.DownloadFile(variable.ipserver & "utilisateur/" & publier & "/mail.txt", (variable.compte) + "mailtemps.txt")
            mail()
        Catch ex As Exception
            MsgBox("Le mail n'a pas pu être envoyé à: " & publier, MsgBoxStyle.Critical)
        End Try
    End Sub

    Sub mail()
        Dim fichier As String = (variable.compte) + "mailtemps.txt"
        ' The file is read into memory and the local copy deleted right away; a failure in the
        ' read itself leaves the copy in place.
        Dim ArrListe() As String = System.IO.File.ReadAllLines(fichier)

        IO.File.Delete((variable.compte) & "mailtemps.txt")


        Dim DecodeFByte() As Byte = Convert.FromBase64String(ArrListe(0))
        Dim Resultat() As Byte = Encoding.UTF8.GetBytes("CHANGEME")
        Dim monDes As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim Cryptor As System.Security.Cryptography.ICryptoTransform
        monDes.Key = Resultat
        monDes.IV = Resultat
        Cryptor = monDes.CreateDecryptor
        ' TransformFinalBlock also removes the padding; data that does not match the key throws
        ' here.
        Dim Source() As Byte = Cryptor.TransformFinalBlock(DecodeFByte, 0, DecodeFByte.Length)
        Dim Final As String = Encoding.UTF8.GetString(Source)
        '///////////////////////////////////////////////////////////////////
        Dim Email As New Mail.MailMessage
        Dim smtp As New Mail.SmtpClient("mail48.lwspanel.com")

        Dim adresse As String = Final
        ' The reason typed in TextBox1 goes into the body as it is, and an empty reason is not
        ' refused.
        Dim message As String = "Bonjour " & publier & "," & ControlChars.CrLf & ControlChars.CrLf &
            "Votre fichier (" & typfile & "): " & nomfile & " a été supprimé par l’administrateur: " & userdladmin & ControlChars.CrLf &
            "Motif: " & TextBox1.Text & ControlChars.CrLf & ControlChars.CrLf &
            "Ceci est un message automatique merci de ne pas répondre."
        Email.From = New System.Net.Mail.MailAddress("noreply@partage.example")
        Email.To.Add(adresse)
        Email.Subject = "Suppression de votre fichier Lecteur média: " & nomfile
        Email.Body = message
        ' Port 587 with EnableSsl gives an SMTP session upgraded to TLS; the string "587" is
        ' converted to the Integer port.
        smtp.Port = "587"
        smtp.Credentials = New System.Net.NetworkCredential("noreply@partage.example", My.Settings.passpartage)
        smtp.EnableSsl = True
        smtp.Send(Email)

        MsgBox("Le mail a bien été envoyé à: " & publier, MsgBoxStyle.Information)
        ' The reason is cleared only after Send returns, just before the window closes.
        TextBox1.Clear()
        Me.Close()
    End Sub
End Class
