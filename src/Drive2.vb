Imports System.IO
Imports System.Net

''' <summary>
''' Choix de l'utilisateur de lecteur média à qui envoyer le fichier sélectionner du drive; Button1
''' ouvre Drive5, qui fait le transfert puis ferme cette fenêtre.
''' </summary>
Public Class Drive2
    Private Sub Drive2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ArrListe() As String = File.ReadAllLines(variable.théme)
        If ArrListe(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf ArrListe(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If

        Text = "Partager: " & Drive.ListBox1.SelectedItem
        Button1.Text = "Transférer a: "
        utilisateurs()
    End Sub

    'la liste des comptes (dossiers de Utilisateur sur le serveur), sans le sien
    Sub utilisateurs()
        ComboBox1.Items.Clear()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "Utilisateur/")
            request.Credentials = New NetworkCredential("compteftp", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
            Dim ligne As String = reader.ReadLine
            While Not ligne Is Nothing
                ComboBox1.Items.Add(ligne)
                ligne = reader.ReadLine
            End While
            reader.Close()
            ComboBox1.Items.Remove("index.php")
            ComboBox1.Items.Remove(Drive.tcon)
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        utilisateurs()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Button1.Text = "Transférer a: " & ComboBox1.SelectedItem
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un utilisateur", vbInformation)
        Else
            Drive5.ShowDialog()
            'après le transfert, Drive5 vide la liste et ferme cette fenêtre; sous Mono ce Close reste
            'sans effet tant que Drive5 est ouverte par-dessus, d'où celui-ci
            If ComboBox1.Items.Count = 0 Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Drive2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Timer1.Stop()
    End Sub
End Class
