Imports System.IO
Imports System.Net

''' <summary>
''' Création d'un dossier dans le drive. Comme pour le dossier Dirve du compte, un index.php y est
''' envoyé: le dossier n'est jamais vide, ce que la suppression du dossier (Drive.deldiossier) attend.
''' </summary>
Public Class drive7
    ''' <summary>
    ''' The first line of the theme file selects the look: 2 gives the dark colours, 3 copies
    ''' Form1's custom back and fore colours, and any other value keeps the designer colours.
    ''' </summary>
    Private Sub drive7_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ArrListe() As String = File.ReadAllLines(variable.théme)
        If ArrListe(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf ArrListe(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
        ' The name box is emptied on every load, so each creation starts from an empty name.
        TextBox1.Clear()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty name is refused before any request is sent to the server.
        If TextBox1.Text = "" Then
            MsgBox("Merci d'entrer le nom du dossier", vbInformation)
            Exit Sub
        End If
        ' A '#' would start the fragment of the URI built below, so the folder name would be cut
        ' there; such names are refused.
        If TextBox1.Text.Contains("#") Then
            MsgBox("Le caractère: # est interdit", vbCritical)
            Exit Sub
        End If

        Try
            ' The folder is created under the account's Dirve folder: with Drive.tcon as the
            ' account and "Photos" typed, the path ends in Utilisateur/<tcon>/Dirve/Photos.
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "Utilisateur/" & Drive.tcon & "/Dirve/" & TextBox1.Text)
            Dim ftpStream As Stream = Nothing
            request.Credentials = New NetworkCredential("yoannsafe", passftp)
            request.Method = WebRequestMethods.Ftp.MakeDirectory
            ' MakeDirectory throws if the folder already exists or the server refuses it; the
            ' catch then shows the generic error and nothing is uploaded.
            Dim response = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = response.GetResponseStream()
            ftpStream.Close()
            response.Close()

            ' The index.php is written in the local compte folder, uploaded into the new folder,
            ' and only then deleted locally.
            Dim myWriter1 As StreamWriter = New StreamWriter(compte & "index.php")
            myWriter1.WriteLine("<?php")
            myWriter1.WriteLine("echo " & Chr(34) & "Erreur 404 page non trouvez" & Chr(34) & ";")
            myWriter1.WriteLine("?>")
            myWriter1.Close()
            ' If this upload throws, the folder already exists on the server and the catch still
            ' shows only the generic error.
            My.Computer.Network.UploadFile(compte & "index.php", ipserver & "Utilisateur/" & Drive.tcon & "/Dirve/" & TextBox1.Text & "/index.php")
            IO.File.Delete(compte & "index.php")

            MsgBox("Le dossier: " & TextBox1.Text & " a bien été créer", vbInformation)
            ' Drive's list is emptied before Drive.ftp is called, and this window closes after
            ' that call.
            Drive.ListBox1.Items.Clear()
            Drive.ftp()
            Me.Close()
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
