Imports System.IO
''' <summary>
''' Étape de connexion après coreco (le compte existe sur le serveur): demande au serveur le pass.txt du
''' compte de Form3.TextBox7 et le compare au mot de passe de Form3.TextBox8, crypté comme pass.txt.
''' Bon: passtemps.txt reçoit le mot de passe (Form1.verifipass le relit) et la suite de la connexion
''' part de Form3.Timer35. Faux: Form3.passeincor compte les essais; au troisième, compte & "temp.txt"
''' et Form1.Timer17 font attendre 5 minutes avant de remettre passeincor à 0.
''' </summary>
Public Class Form185
    Private Sub Form185_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        If Form3.passeincor >= 3 Then
            MsgBox("Trop de mots de passe incorrect" & vbNewLine & "Merci de patienter avant de vous reconnecter", vbExclamation)
            Me.Close()
        Else
            Label1.Text = "Connection a: " & Form3.TextBox7.Text
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Try
            If File.Exists(cozip & "pass.txt") Then
                File.Delete(cozip & "pass.txt")
            End If
            My.Computer.Network.DownloadFile(ipsite & "utilisateur/" & Form3.TextBox7.Text & "/pass.txt", cozip & "pass.txt")
            Dim pass As String() = File.ReadAllLines(cozip & "pass.txt")
            File.Delete(cozip & "pass.txt")
            verification(pass(0))
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Sub verification(pass As String)
        Dim base64 As String = Form3.cryptagecompte(Form3.TextBox8.Text)
        If base64 = pass Then
            Form3.passeincor = 0
            Dim mdp As New StreamWriter(compte & "passtemps.txt")
            mdp.WriteLine(pass)
            mdp.Close()
            Me.Close()
            Form3.Timer35.Start()
        Else
            Form3.passeincor = Form3.passeincor + 1
            If Form3.passeincor >= 3 Then
                Dim mdp33 As New StreamWriter(compte & "temp.txt")
                mdp33.WriteLine(5)
                mdp33.Close()
                Form1.Timer17.Start()
                MsgBox("Mots de passe incorrect" & vbNewLine & "Vous pourrez vous reconnecter dans 5 minutes", MsgBoxStyle.Critical)
            Else
                MsgBox("Mots de passe incorrect", MsgBoxStyle.Critical)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub Form185_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Timer1.Stop()
    End Sub
End Class
