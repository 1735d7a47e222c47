Imports System.IO
Imports System.Net

''' <summary>
''' Les utilisateurs de lecteur média: un dossier par compte dans Utilisateur/ sur le serveur (comme Drive2
''' les liste). Supprimer un utilisateur efface son dossier et tout ce qu'il contient.
''' </summary>
Public Class gestionuser
    ''' <summary>
    ''' Colours are copied from Form1 rather than read from the theme file.
    ''' </summary>
    Private Sub gestionuser_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        ListBox1.BackColor = Me.BackColor
        ListBox1.ForeColor = Me.ForeColor
        Button1.BackColor = Me.BackColor
        Button1.ForeColor = Me.ForeColor
        utilisateurs()
    End Sub

    'la liste des comptes (dossiers de Utilisateur sur le serveur)
    Sub utilisateurs()
        ' The list is emptied first, so calling this again after a deletion does not duplicate
        ' entries.
        ListBox1.Items.Clear()
        Try
            ' ListDirectory may return entries with a path, so only the part after the last '/' is
            ' kept as the account name.
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "Utilisateur/")
            request.Credentials = New NetworkCredential("compteftp", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
            Dim ligne As String = reader.ReadLine
            While Not ligne Is Nothing
                ListBox1.Items.Add(ligne.Substring(ligne.LastIndexOf("/") + 1))
                ligne = reader.ReadLine
            End While
            reader.Close()
            ' index.php in Utilisateur/ is a file, not an account, so it is dropped from the list;
            ' Remove does nothing when it is absent.
            ListBox1.Items.Remove("index.php")
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
        ' The count is taken after index.php is removed; after a listing failure it shows whatever
        ' was read before the error.
        Me.Text = "Gestion des utilisateurs: " & ListBox1.Items.Count & " utilisateur(s)"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionner un utilisateur", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim nom As String = ListBox1.SelectedItem
        Dim reponse As MsgBoxResult = MsgBox("Voulez-vous vraiment supprimer l'utilisateur: " & nom & " et tous ses fichiers ?", MsgBoxStyle.YesNo)
        If reponse = MsgBoxResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' Any exception during the recursive deletion stops it at that point, so part of
                ' the account may already be gone; the list is reloaded in both cases.
                supprimerdossier(ipserver & "Utilisateur/" & nom)
                Me.Cursor = Cursors.Default
                MsgBox("L'utilisateur: " & nom & " a bien été supprimer", MsgBoxStyle.Information)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("L'utilisateur: " & nom & " n'a pas pu être supprimer", MsgBoxStyle.Critical)
            End Try
            utilisateurs()
        Else
            MsgBox("Action annuler", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Efface un dossier du serveur FTP et son contenu: ce qui ne s'efface pas comme un fichier est un
    ''' dossier, vidé de la même façon avant d'être supprimé.
    ''' </summary>
    Sub supprimerdossier(ByVal dossier As String)
        ' All names are read and the reader is closed before any delete request is sent.
        Dim noms As New List(Of String)
        Dim request As FtpWebRequest = WebRequest.Create(dossier & "/")
        request.Credentials = New NetworkCredential("compteftp", passftp)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        Dim reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
        Dim ligne As String = reader.ReadLine
        While Not ligne Is Nothing
            noms.Add(ligne.Substring(ligne.LastIndexOf("/") + 1))
            ligne = reader.ReadLine
        End While
        reader.Close()

        For Each nom As String In noms
            Try
                ' DeleteFile throws a WebException when the entry is a folder, and that leads to
                ' the recursive call. Example: Utilisateur/u1 holding Dirve/index.php → deleting
                ' "Dirve" fails → the recursion deletes index.php and removes Dirve → u1 is then
                ' empty and removed.
                Dim suppr As FtpWebRequest = WebRequest.Create(dossier & "/" & nom)
                suppr.Credentials = New NetworkCredential("compteftp", passftp)
                suppr.Method = WebRequestMethods.Ftp.DeleteFile
                suppr.GetResponse().Close()
            Catch ex As WebException
                supprimerdossier(dossier & "/" & nom)
            End Try
        Next

        ' RemoveDirectory is sent only after every entry has been handled; an exception here goes
        ' up to Button1_Click's catch.
        Dim rmd As FtpWebRequest = WebRequest.Create(dossier & "/")
        rmd.Credentials = New NetworkCredential("compteftp", passftp)
        rmd.Method = WebRequestMethods.Ftp.RemoveDirectory
        rmd.GetResponse().Close()
    End Sub
End Class
