Imports System
Imports System.Security.Cryptography
Imports System.Text

Public Class crypte_lecteur_média



    Private Sub crypte_lecteur_média_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Copies the main form's current colors rather than reading the theme file.
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        Me.TextBox1.BackColor = Me.BackColor
        Me.TextBox2.BackColor = Me.BackColor
        Me.TextBox3.BackColor = Me.BackColor
        Me.TextBox4.BackColor = Me.BackColor
        Me.Button1.BackColor = Me.BackColor
        Me.Button2.BackColor = Me.BackColor
        Me.TextBox1.ForeColor = Me.ForeColor
        Me.TextBox2.ForeColor = Me.ForeColor
        Me.TextBox3.ForeColor = Me.ForeColor
        Me.TextBox4.ForeColor = Me.ForeColor
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If Me.TextBox1.Text = "" Then
            MsgBox("merci d'entrez le cryptage", MsgBoxStyle.Exclamation)
        Else
            ' The input must be valid Base64, such as the text Button2 writes to TextBox4;
            ' otherwise FromBase64String throws.
            Dim array As Byte() = System.Convert.FromBase64String(TextBox1.Text)


            Dim pr As Byte()


            ' Eight ASCII characters give the eight bytes that DES needs for both the key and the
            ' IV.
            pr = System.Text.Encoding.UTF8.GetBytes("CHANGEME")


            Dim des As DESCryptoServiceProvider
            des = New DESCryptoServiceProvider()


            des.Key = pr


            ' Button2 sets the same key and IV, which is what lets its output decrypt here.
            des.IV = pr


            Dim desencrypt As ICryptoTransform
            desencrypt = des.CreateDecryptor()


            Dim bytes As Byte()


            ' The default CBC mode with PKCS7 padding removes the padding here; a different key or
            ' truncated data raises a CryptographicException.
            bytes = desencrypt.TransformFinalBlock(array, 0, array.Length)

            Me.TextBox2.Text = System.Text.Encoding.UTF8.GetString(bytes)
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Me.TextBox3.Text = "" Then
            MsgBox("merci d'entrez le texte a cryptez", MsgBoxStyle.Exclamation)
        Else
            Dim utf As Byte()

            utf = System.Text.Encoding.UTF8.GetBytes(TextBox3.Text)


            Dim pr As Byte()

            pr = System.Text.Encoding.UTF8.GetBytes("CHANGEME")


            Dim des As DESCryptoServiceProvider
            des = New DESCryptoServiceProvider()


            des.Key = pr


            des.IV = pr


            Dim desencrypt As ICryptoTransform
            desencrypt = des.CreateEncryptor()


            Dim bytes As Byte()


            ' Padding rounds the output up to whole 8-byte blocks, so 5 bytes of text give 8 bytes
            ' and 8 bytes give 16.
            bytes = desencrypt.TransformFinalBlock(utf, 0, utf.Length)


            Dim encrypt As String
            ' Base64 turns 8 bytes into 12 characters and 16 bytes into 24, giving text that
            ' TextBox1 accepts back.
            encrypt = System.Convert.ToBase64String(bytes)

            TextBox4.Text = encrypt
        End If
    End Sub

    Private Sub crypte_lecteur_média_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Empties every field as the form closes, so entered and decrypted text is not kept.
        Me.TextBox1.Clear()

        Me.TextBox2.Clear()

        Me.TextBox3.Clear()

        Me.TextBox4.Clear()
    End Sub
End Class
