Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Imports System.Net

''' <summary>
''' Mise en ligne d'une saison de série: les épisodes choisis sont mis dans l'archive "Saison N.zip" que
''' formséries télécharge (series/pages/pageN/nom de la série/Saison N.zip), puis l'archive est envoyée sur
''' le serveur. upfilm3 reste ouverte pendant la mise en ligne.
''' </summary>
Public Class upséries
    Dim page As String = ""
    Dim nomserie As String = ""
    Dim saison As String = ""
    Dim archive As String = ""
    Dim episodes As New List(Of String)
    Private WithEvents envoi As WebClient

    Private Sub upséries_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        ' Applies the main window's colours to every input control in one pass, so all six
        ' controls always match Form1.
        For Each controle As Control In {ComboBox1, ComboBox2, TextBox1, ListBox1, Button1, Button2}
            controle.BackColor = Me.BackColor
            controle.ForeColor = Me.ForeColor
        Next

        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox2.Text = ""
        ListBox1.Items.Clear()
        ' The season number defaults to 1, so a click on Button2 without editing it produces
        ' "Saison 1".
        TextBox1.Text = "1"
        'une ligne par page du serveur (series/pages/page1, page2...)
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "series/pages/")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
            Dim line As String = sr.ReadLine
            While Not line Is Nothing
                ' Each listing line may carry the requested path before the folder name, so only
                ' the text after the last slash is kept: "series/pages/page3" gives "page3". A
                ' line without a slash gives LastIndexOf -1, so Substring(0) keeps the whole line.
                ComboBox1.Items.Add(line.Substring(line.LastIndexOf("/") + 1))
                line = sr.ReadLine
            End While
            sr.Close()
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
        ' Selecting the last listed page raises ComboBox1_SelectedIndexChanged, which fills
        ' ComboBox2 for it. The guard is needed because setting SelectedIndex to -1 on an empty
        ' list is not the intended selection.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        'les séries déjà sur la page; un autre nom tapé crée une nouvelle série
        ComboBox2.Items.Clear()
        Try
            ' Every name returned here is a series already on the page. RunWorkerCompleted later
            ' checks the typed name against these items to decide whether a folder must be
            ' created.
            For Each serie As String In séries.listeseries(ComboBox1.SelectedItem)
                ComboBox2.Items.Add(serie)
            Next
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ListBox1.Items.Clear()
            'les épisodes dans l'ordre de leur nom: Form190 les numérote dans cet ordre
            Dim choisis As String() = OpenFileDialog1.FileNames
            ' The default string sort compares whole paths character by character, so with names
            ' from one folder "ep10.m4v" comes before "ep2.m4v", because '1' is lower than '2'.
            Array.Sort(choisis)
            For Each episode As String In choisis
                ListBox1.Items.Add(episode)
            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' ComboBox2.Text is checked instead of SelectedItem so that a newly typed series name is
        ' accepted.
        If ComboBox1.SelectedItem Is Nothing Or ComboBox2.Text = "" Or TextBox1.Text = "" Or ListBox1.Items.Count = 0 Then
            MsgBox("Merci de choisir la page, la série, la saison et ses épisodes", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Values are copied into fields here because DoWork runs on a worker thread and reads
        ' archive and episodes instead of the controls. For example, TextBox1 "2" gives saison
        ' "Saison 2" and archive cozip & "Saison 2.zip".
        page = ComboBox1.SelectedItem
        nomserie = ComboBox2.Text
        saison = "Saison " & TextBox1.Text
        archive = cozip & saison & ".zip"
        episodes.Clear()
        For Each episode As String In ListBox1.Items
            episodes.Add(episode)
        Next
        ' Disabling the form keeps Button2 from calling RunWorkerAsync again while the worker is
        ' busy, which would throw InvalidOperationException.
        Me.Enabled = False
        upfilm3.dl = 1
        upfilm3.Show()
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' ZipFile.Open in Create mode throws an IOException when the file already exists, so any
        ' leftover archive must be removed first.
        If File.Exists(archive) Then
            File.Delete(archive)
        End If
        Using zip As ZipArchive = ZipFile.Open(archive, ZipArchiveMode.Create)
            For Each episode As String In episodes
                ' Entries are stored without compression under the bare file name, so the archive
                ' holds no folder structure.
                zip.CreateEntryFromFile(episode, Path.GetFileName(episode), CompressionLevel.NoCompression)
            Next
        End Using
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' An exception thrown in DoWork arrives here in e.Error; fin then deletes any partly
        ' written archive.
        If e.Error IsNot Nothing Then
            fin()
            MsgBox("L'archive de la " & saison & " n'a pas pu être créer", MsgBoxStyle.Critical)
            Exit Sub
        End If
        'le dossier de la série existe déjà quand la série est sur la page
        If Not ComboBox2.Items.Contains(nomserie) Then
            ' Any failure to create the folder is ignored. If the folder is still missing, the
            ' upload fails and that failure is reported in envoi_UploadFileCompleted.
            Try
                Dim request As FtpWebRequest = WebRequest.Create(ipserver & "series/pages/" & page & "/" & nomserie & "/")
                request.Credentials = New NetworkCredential("ftpuser", passftp)
                request.Method = WebRequestMethods.Ftp.MakeDirectory
                request.GetResponse().Close()
            Catch ex As Exception
            End Try
        End If
        Try
            ' The task is not awaited; WebClient raises UploadFileCompleted when it ends, so
            ' upload errors arrive there. This Catch only sees errors thrown before the transfer
            ' starts.
            envoi = New WebClient
            envoi.Credentials = New NetworkCredential("ftpuser", passftp)
            envoi.UploadFileTaskAsync(ipserver & "series/pages/" & page & "/" & nomserie & "/" & saison & ".zip", archive)
        Catch ex As Exception
            fin()
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub envoi_UploadFileCompleted(sender As Object, e As UploadFileCompletedEventArgs) Handles envoi.UploadFileCompleted
        ' fin runs first in both outcomes, so the local archive is deleted and the form
        ' re-enabled. The window closes only on success, leaving the choices in place for a retry.
        fin()
        If e.Error IsNot Nothing Then
            MsgBox("La mise en ligne de: " & nomserie & " " & saison & " a échoué", MsgBoxStyle.Critical)
        Else
            MsgBox(nomserie & " " & saison & " a bien été mis en ligne dans la " & page, MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fin de la mise en ligne: l'archive locale est effacée, upfilm3 peut se fermer et cette fenêtre revient.
    ''' </summary>
    Sub fin()
        ' fin is also reached when the archive could not be built, so the file may be partial or
        ' absent; the existence check covers both cases.
        If File.Exists(archive) Then
            File.Delete(archive)
        End If
        upfilm3.dl = 0
        upfilm3.Close()
        Me.Enabled = True
    End Sub
End Class
