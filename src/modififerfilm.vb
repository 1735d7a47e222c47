Imports System.IO
Imports System.Net

''' <summary>
''' Modifier un film du serveur (film/pages/pageN/nom.m4v): le renommer, ou remplacer sa vidéo par un
''' autre fichier .m4v. Le nombre de films de la page (film.txt) ne change pas. upfilm3 reste ouverte
''' pendant l'envoi de la nouvelle vidéo.
''' </summary>
Public Class modififerfilm
    ''' <summary>
    ''' The film name is captured when a button is clicked, so the messages of the completed upload
    ''' name that film even if the selection changes in between.
    ''' </summary>
    Dim nomfilm As String = ""
    ''' <summary>
    ''' A new WebClient is created for each upload; WithEvents moves UploadFileCompleted to it.
    ''' </summary>
    Private WithEvents envoi As WebClient

    ''' <summary>
    ''' Colours come from Form1 rather than from the theme file.
    ''' </summary>
    Private Sub modififerfilm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        For Each controle As Control In {ComboBox1, ListBox1, TextBox1, Button1, Button2}
            controle.BackColor = Me.BackColor
            controle.ForeColor = Me.ForeColor
        Next

        ComboBox1.Items.Clear()
        ListBox1.Items.Clear()
        TextBox1.Clear()
        'une ligne par page du serveur (film/pages/page1, page2...)
        Try
            ' One entry per page folder under film/pages/, with only the part after the last '/'
            ' kept, such as "page1".
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "film/pages/")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
            Dim line As String = sr.ReadLine
            While Not line Is Nothing
                ComboBox1.Items.Add(line.Substring(line.LastIndexOf("/") + 1))
                line = sr.ReadLine
            End While
            sr.Close()
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
        ' Selecting the first page raises SelectedIndexChanged, which fills the film list.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        listefilms()
    End Sub

    ''' <summary>
    ''' Les films de la page choisie, comme Form16 les montre.
    ''' </summary>
    Sub listefilms()
        ListBox1.Items.Clear()
        TextBox1.Clear()
        Try
            ' Form16.listefilms returns the film names of that page; any exception from it gives
            ' the server message and leaves the list empty.
            For Each film As String In Form16.listefilms(ComboBox1.SelectedItem)
                ListBox1.Items.Add(film)
            Next
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedItem IsNot Nothing Then
            ' The current name is copied into the box, so renaming starts from it.
            TextBox1.Text = ListBox1.SelectedItem
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Or TextBox1.Text = "" Then
            MsgBox("Merci de sélectionner un film et d'écrire son nouveau nom", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        nomfilm = ListBox1.SelectedItem
        Try
            ' ".m4v" is added to both names, so only the bare name is typed: "Film A" renamed to
            ' "Film B" turns film/pages/page1/Film A.m4v into Film B.m4v in the same page.
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "film/pages/" & ComboBox1.SelectedItem & "/" & nomfilm & ".m4v")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.Rename
            request.RenameTo = TextBox1.Text & ".m4v"
            request.GetResponse().Close()
            MsgBox("Le film: " & nomfilm & " a bien été renommer en: " & TextBox1.Text, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Le film: " & nomfilm & " n'a pas pu être renommer", MsgBoxStyle.Critical)
        End Try
        ' The list is reloaded after success or failure so it shows the name the server now holds.
        listefilms()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionner un film", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Cancelling the file dialog changes nothing.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        nomfilm = ListBox1.SelectedItem
        Try
            ' This window is disabled and upfilm3 is shown with dl = 1 until fin runs.
            Me.Enabled = False
            upfilm3.dl = 1
            upfilm3.Show()
            envoi = New WebClient
            envoi.Credentials = New NetworkCredential("ftpuser", passftp)
            ' The upload goes to the film's existing path, so the new file replaces the video and
            ' the name stays the same. The task is not awaited: only errors raised while starting
            ' reach this catch, and later ones come through UploadFileCompleted.
            envoi.UploadFileTaskAsync(ipserver & "film/pages/" & ComboBox1.SelectedItem & "/" & nomfilm & ".m4v", OpenFileDialog1.FileName)
        Catch ex As Exception
            fin()
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub envoi_UploadFileCompleted(sender As Object, e As UploadFileCompletedEventArgs) Handles envoi.UploadFileCompleted
        ' fin runs first, so upfilm3 is closed and this window enabled again before either message
        ' box appears.
        fin()
        If e.Error IsNot Nothing Then
            MsgBox("La vidéo du film: " & nomfilm & " n'a pas pu être remplacer", MsgBoxStyle.Critical)
        Else
            MsgBox("La vidéo du film: " & nomfilm & " a bien été remplacer", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Fin de l'envoi: upfilm3 peut se fermer et cette fenêtre revient.
    ''' </summary>
    Sub fin()
        ' upfilm3.dl goes back to 0 before its Close, undoing the steps of Button2_Click in
        ' reverse order.
        upfilm3.dl = 0
        upfilm3.Close()
        Me.Enabled = True
    End Sub
End Class
