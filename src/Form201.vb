Imports System.IO
Imports System.ComponentModel
''' <summary>
''' Mot de passe du profil ouvert, dosprofils & nomprofils & "\passe.txt", crypté comme pass.txt du
''' compte (finiload compare les deux). start = 1: modifier (l'ancien est demandé), sinon créer.
''' </summary>
Public Class Form201
    ''' <summary>
    ''' A value of 1 selects modify mode, where the old password is asked for. Any other value
    ''' selects create mode. Closing resets it to 0, so callers must set it before each opening.
    ''' </summary>
    Public start As Integer = 0

    Private Sub Form201_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ' Create mode hides the old-password label and box, since no passe.txt is checked.
        If start = 1 Then
            Me.Text = "Modifier le mot de passe du profil: " & nomprofils
            Label1.Show()
            TextBox1.Show()
        Else
            Me.Text = "Créer un mot de passe pour le profil: " & nomprofils
            Label1.Hide()
            TextBox1.Hide()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If start = 1 Then
            ' The first line of passe.txt holds the encrypted password. The typed old password
            ' goes through the same Form3.cryptagecompte and is compared in encrypted form.
            Dim ancien As String() = File.ReadAllLines(dosprofils & nomprofils & "\passe.txt")
            If Form3.cryptagecompte(TextBox1.Text) <> ancien(0) Then
                MsgBox("Mots de passe incorrect", MsgBoxStyle.Critical) : Exit Sub
            End If
        End If
        ' The new password must be non-empty and typed the same way twice. These checks run only
        ' after the old password has been accepted in modify mode.
        If TextBox2.Text = "" Then
            MsgBox("Merci d'entrer un mot de passe", vbExclamation) : Exit Sub
        End If
        If TextBox2.Text <> TextBox3.Text Then
            MsgBox("Les mots de passe ne correspondent pas", vbExclamation) : Exit Sub
        End If
        ' StreamWriter overwrites passe.txt, so the new encrypted value replaces any earlier one.
        Dim sw As New StreamWriter(dosprofils & nomprofils & "\passe.txt")
        sw.WriteLine(Form3.cryptagecompte(TextBox2.Text))
        sw.Close()
        ' Form3 is switched to the state of a profile that has a password: its button is
        ' relabelled for modifying, Button39 is enabled and CheckBox27 is disabled.
        Form3.Button38.Text = "Modifier votre mots de passe"
        Form3.Button39.Enabled = True
        Form3.CheckBox27.Enabled = False
        If start = 1 Then
            MsgBox("Le mot de passe a bien été modifier", vbInformation)
        Else
            MsgBox("Le mot de passe a bien été créer", vbInformation)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' The boxes are cleared and start is reset on every close, including a cancelled one. The next
    ''' opening therefore defaults to create mode with empty fields.
    ''' </summary>
    Private Sub Form201_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        start = 0
    End Sub
End Class
