Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Net.Mail
Public Class Form24
    ''' <summary>
    ''' opt selects what a correct password unlocks: 0 continues to Form22, 1 turns parental control
    ''' off, and 2 shows Form29. The caller sets it before showing the form. Any other value leaves
    ''' the button caption unchanged, and a matching password then does nothing.
    ''' </summary>
    Public opt As Integer = 0
    Private Sub Form24_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If opt = 0 Then
            Button1.Text = "Suivant"
        ElseIf opt = 1 Then
            Button1.Text = "Désactiver"
        ElseIf opt = 2 Then
            Button1.Text = "Afficher l'historique"
        End If
        ' Only the first line of the theme file is read, and an empty file throws here at index 0.
        ' When that line equals 3, the form takes its colours from the custom background and
        ' foreground ARGB values held on Form1.
        Dim lines2 As String() = IO.File.ReadAllLines(théme)
        If lines2(0) = 3 Then
            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.LinkLabel1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The typed text is encrypted with the same fixed DES key and IV used to store the
        ' password, then Base64-encoded. This lets it be compared as text against the stored line
        ' without decrypting the stored value.
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(TextBox1.Text) 'store the text in the byte(array bytes)
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")
        Dim cryptos As New DESCryptoServiceProvider() 'DES algorithm
        cryptos.Key = key
        cryptos.IV = key
        Dim enc As ICryptoTransform = cryptos.CreateEncryptor() 'Encrypt the data
        Dim encbytes As Byte() = enc.TransformFinalBlock(bytes, 0, bytes.Length) 'Encrypt those bytes
        Dim base64 As String = Convert.ToBase64String(encbytes) 'Convert those encrypted bytes to the base64 which can be stored
        Dim lines2 As String() = IO.File.ReadAllLines(passcontroleparantal)
        ' This is an exact, case-sensitive string comparison. Any difference in the typed text,
        ' including trailing spaces, produces a different ciphertext and leads to the error
        ' message.
        If base64 = lines2(0) Then
            If opt = 0 Then
                ' The dialog closes first, then Form22 runs modally until it is dismissed.
                Me.Close()
                Form22.ShowDialog()
            ElseIf opt = 1 Then
                ' Disabling resets the state files. A single 0 replaces the stored password and
                ' the stored address, eight 0 lines reset the options file, and the active.txt
                ' marker is deleted. StreamWriter opened on a path overwrites the file rather than
                ' appending.
                Dim objwriter8 As New StreamWriter(passcontroleparantal)
                objwriter8.WriteLine(0)
                objwriter8.Close()
                Dim objwriter6 As New StreamWriter(mailcontroleparantal)
                objwriter6.WriteLine(0)
                objwriter6.Close()
                Dim objwriter7 As New StreamWriter(optioncontrleparantal)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.WriteLine(0)
                objwriter7.Close()
                IO.File.Delete(doscontroleparantal & "active.txt")
                ' Controls and menu items that parental control restricts on the other forms are
                ' re-enabled or shown again. TabPage18 is removed and then added back, so it ends
                ' up at the end of the tab list.
                Form3.Button43.Hide()
                Form3.Button42.Text = "Activer"
                Form1.ComboBox1.Enabled = True
                Form1.Button3.Enabled = True
                Form8.ComboBox1.Enabled = True
                Form1.FilmStreamingToolStripMenuItem.Visible = True
                Form1.SériesStreamingToolStripMenuItem.Visible = True
                Form3.ChromeTabcontrol1.TabPages.Remove(Form3.TabPage18)
                Form12.PlaylistStoreToolStripMenuItem.Visible = True
                Form21.DictéToolStripMenuItem.Visible = True
                Form1.MusiqueStreamingToolStripMenuItem1.Visible = True
                Form3.ChromeTabcontrol1.TabPages.Add(Form3.TabPage18)
                MsgBox("Le control parental a bien été désactiver", MsgBoxStyle.Information)
                Me.Close()
            ElseIf opt = 2 Then
                Form29.ShowDialog()
                Me.Close()
            End If
        Else
            MsgBox("Mots de passe incorrect", MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub Form24_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Emptying the box on every close means a reused instance does not show the previously
        ' typed password.
        TextBox1.Clear()
    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' connecte records whether the ping succeeded. As a result, the first Catch filter shows
        ' the raw exception message only for failures inside mail(), while a ping that throws goes
        ' to the second handler and is reported as no connection.
        Dim connecte As Boolean = False
        Try
            connecte = My.Computer.Network.Ping("www.google.com")
            If connecte Then
                mail()
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception When connecte
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try
    End Sub
    Public Sub mail()
        ' Both the recipient address and the parental password are decrypted with the same DES key
        ' and IV used to store them, so each file must begin with Base64 ciphertext made that way.
        ' A file reset to 0 fails Base64 decoding and throws, and the caller shows that message.
        Dim lines As String() = IO.File.ReadAllLines(mailcontroleparantal)
        Dim encbytes As Byte() = Convert.FromBase64String(lines(0)) 'Convert the base64 to the encrypted bytes
        Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")
        Dim cryptos As New DESCryptoServiceProvider() 'DES algorithm
        cryptos.Key = key 'SetKey
        cryptos.IV = key
        Dim dec As ICryptoTransform = cryptos.CreateDecryptor() 'Decrypt those bytes
        Dim bytesdecrypted As Byte() = dec.TransformFinalBlock(encbytes, 0, encbytes.Length)
        Dim decryptedData As String = System.Text.Encoding.UTF8.GetString(bytesdecrypted)
        Dim lines2 As String() = IO.File.ReadAllLines(passcontroleparantal)
        Dim encbytes2 As Byte() = Convert.FromBase64String(lines2(0)) 'Convert the base64 to the encrypted bytes
        Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")
        Dim cryptos2 As New DESCryptoServiceProvider() 'DES algorithm
        cryptos2.Key = key2 'SetKey
        cryptos2.IV = key2
        Dim dec2 As ICryptoTransform = cryptos2.CreateDecryptor() 'Decrypt those bytes
        Dim bytesdecrypted2 As Byte() = dec2.TransformFinalBlock(encbytes2, 0, encbytes2.Length)
        Dim decryptedData2 As String = System.Text.Encoding.UTF8.GetString(bytesdecrypted2)
        Dim pass As String
        ' The SMTP account password is downloaded when the mail is sent. Using disposes the
        ' WebClient once the string is read.
        Using client As New Net.WebClient
            pass = client.DownloadString("http://files.player.example/app/passmail.txt")
        End Using
        ' The body contains the profile name and the decrypted parental password as plain text.
        Dim mailBody As String = "Vous avez oublier le mots de passe du control parental de: " & nomprofils & vbCrLf & vbCrLf & "Le mots de passe est: " & decryptedData2
        Using Msg As New MailMessage, SmtpMail As New SmtpClient("mail48.lwspanel.com")
            Msg.From = New MailAddress("noreply@player.example")
            Msg.To.Add(decryptedData)   ' Et la adresse du destinataire
            Msg.Subject = "Mots de passe oublier" 'Le sujet du mail 
            Msg.Body = mailBody    'Le corps du message 
            ' EnableSsl upgrades the connection on port 587 to TLS before the credentials are
            ' sent. The string "587" is converted implicitly to an Integer.
            SmtpMail.Port = "587"
            SmtpMail.Credentials = New Net.NetworkCredential("noreply@player.example", pass)
            SmtpMail.EnableSsl = True
            SmtpMail.Send(Msg)    'L'envoi du mail 
        End Using
        ' The confirmation is reached only if Send returned without throwing.
        MsgBox("Votre mot de passe a été envoyé sur votre l'adresse mail", MsgBoxStyle.Information)
    End Sub
End Class
