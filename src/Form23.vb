Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Public Class Form23
    ''' <summary>
    ''' Runs acctive only when the mail box is non-empty and contains both "@" and ".", and when
    ''' both password boxes are filled and identical. Each failure shows one warning and exits, so
    ''' only the first failing check is reported; "a@b" reaches the mail warning because it has no
    ''' ".".
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("Merci d'entrer un mail", vbExclamation) : Exit Sub
        End If
        If TextBox1.Text.Contains("@") Then
            If TextBox1.Text.Contains(".") Then
                If TextBox2.Text = "" Then
                    MsgBox("Merci d'entrer un mot de passe", vbExclamation) : Exit Sub
                End If
                If TextBox3.Text = "" Then
                    MsgBox("Confirmer votre mot de passe", vbExclamation) : Exit Sub
                End If
                ' The confirmation must match exactly, character for character, before anything is
                ' written.
                If TextBox2.Text = TextBox3.Text Then
                    acctive()
                    Exit Sub
                Else
                    MsgBox("Les mots de passe ne correspondent pas", vbExclamation) : Exit Sub
                End If
            Else
                MsgBox("Merci d'entrer un mail", vbExclamation) : Exit Sub
            End If

        Else
            MsgBox("Merci d'entrer un mail", vbExclamation) : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Colours the form from the first line of the theme file. Line "2" gives a fixed dark grey
    ''' with white text, "3" gives the custom colours held on Form1, and any other value keeps the
    ''' designer colours.
    ''' </summary>
    Private Sub Form23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim read() As String
        read = System.IO.File.ReadAllLines(théme)
        ' The string line is compared with an Integer, so it is converted to a number first. An
        ' empty file or a non-numeric first line throws here instead of falling through.
        If read(0) = 2 Then
            Me.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            TextBox1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            TextBox2.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            TextBox3.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = System.Drawing.Color.White
            TextBox2.ForeColor = System.Drawing.Color.White
            TextBox3.ForeColor = System.Drawing.Color.White
            Button1.ForeColor = System.Drawing.Color.White
            Label1.ForeColor = System.Drawing.Color.White
            Label2.ForeColor = System.Drawing.Color.White
            Label3.ForeColor = System.Drawing.Color.White
        ElseIf read(0) = 3 Then
            ' Backgrounds use the colorback components and text uses the themeforecolo components,
            ' each given in alpha, red, green, blue order.
            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox2.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox3.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox3.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
    End Sub
    ''' <summary>
    ''' Encrypts the password and the mail separately with DES and stores each as Base64 in its own
    ''' file. It then marks the feature in active.txt, updates Form3's buttons and hands control to
    ''' Form22.
    ''' </summary>
    Public Sub acctive()
        Dim encryptpass, encryptmail As String

        ' Déclaration d'une variable texte qui contient  
        ' la matrice de caractères UTF8 de la chaîne « Text » 
        Dim Dataencyptpass As Byte() = System.Text.Encoding.UTF8.GetBytes(TextBox2.Text)
        Dim Datakeypass As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")

        ' Instanciation d'une nouvelle instance du cryptage DES (Data Encryption Standard) 
        Dim objdempass As New System.Security.Cryptography.DESCryptoServiceProvider()

        ' Initialisation de la clé secrète (Key) et du vecteur d'initialisation (IV) avec la même clé 
        objdempass.Key = Datakeypass
        ' The key bytes also serve as the IV, so the same text always encrypts to the same Base64
        ' string.
        objdempass.IV = Datakeypass

        ' Création d'un nouvel objet « ICryptoTransform » 
        Dim objTransformpass As System.Security.Cryptography.ICryptoTransform = objdempass.CreateEncryptor()

        ' Crypte le contenu de la chaine texte « Text » (En octets) 
        Dim CryptageEnOctets As Byte() = objTransformpass.TransformFinalBlock(Dataencyptpass, 0, Dataencyptpass.Length)

        encryptpass = System.Convert.ToBase64String(CryptageEnOctets)
        '########################################
        Dim Dataencytmail As Byte() = System.Text.Encoding.UTF8.GetBytes(TextBox1.Text)
        Dim Datakeymail As Byte() = System.Text.Encoding.UTF8.GetBytes("CHANGEME")


        Dim objdenmail As New System.Security.Cryptography.DESCryptoServiceProvider()


        objdenmail.Key = Datakeymail
        objdenmail.IV = Datakeymail


        Dim objTransformmail As System.Security.Cryptography.ICryptoTransform = objdenmail.CreateEncryptor()


        Dim CryptageEnOctetsmail As Byte() = objTransformmail.TransformFinalBlock(Dataencytmail, 0, Dataencytmail.Length)

        encryptmail = System.Convert.ToBase64String(CryptageEnOctetsmail)
        ' The StreamWriter replaces any earlier content, so each file holds just the latest single
        ' line.
        Dim SW As New IO.StreamWriter(passcontroleparantal)

        SW.WriteLine(encryptpass)
        SW.Close()
        Dim SW2 As New IO.StreamWriter(mailcontroleparantal)
        SW2.WriteLine(encryptmail)
        SW2.Close()
        ' The folder path is joined to "active.txt" without a separator, so doscontroleparantal
        ' must already end with one.
        Dim SW3 As New System.IO.StreamWriter(doscontroleparantal & "active.txt")

        SW3.WriteLine(0)

        SW3.Close()
        ' These changes go to Form3's default instance, so they show the next time that form is
        ' displayed.
        Form3.Button43.Show()
        Form3.Button42.Text = "Désactiver"
        ' Hiding first leaves only Form22 on screen. ShowDialog blocks here until Form22 is
        ' closed, and only then does the Close call below run.
        Me.Visible = False
        Form22.ShowDialog()
        ' Form22 ferme déjà cette fenêtre, mais Mono ignore la fermeture d'une fenêtre désactivée par
        ' la fenêtre modale qui est au-dessus d'elle, et une fenêtre modale cachée y reste ouverte
        Me.Close()

    End Sub
End Class
