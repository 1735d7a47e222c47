Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Les saisons d'une série de séries (nom, donné par séries avant de l'ouvrir): télécharger une saison
''' (series/pages/pageN/nom/Saison N.zip) dans dossérie\nom\, que Form190 décompresse ensuite, et
''' regarder un épisode d'une saison déjà téléchargée.
''' </summary>
Public Class formséries
    ''' <summary>
    ''' The series name, set by séries before the window is shown; it is used in every server path
    ''' and local folder below and is the window title at rest.
    ''' </summary>
    Public nom As String = ""
    ''' <summary>
    ''' Set to 1 by Button1_Click; the failure branch of the completed handler sets it back to 0,
    ''' and while it is 1 the Closing handler refuses to close the window.
    ''' </summary>
    Public dl As Integer = 0 'si téléchargement en cours
    ''' <summary>
    ''' A new WebClient is created for each attempt; because the field is WithEvents, assigning it
    ''' moves the progress and completed handlers to the new instance.
    ''' </summary>
    Private WithEvents téléchargerfr As WebClient

    Private Sub formséries_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            For Each texte As Control In {Label1, Label2, Label9, CheckBox1}
                texte.ForeColor = Color.White
            Next
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.ForeColor = Color.White
            ComboBox2.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox2.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            For Each texte As Control In {Label1, Label2, Label9, CheckBox1}
                texte.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Next
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        Text = nom
        'PictureBox3 lit l'épisode choisi: l'image du bouton lecture de Form1
        PictureBox3.Image = Form1.PictureBox7.Image
        PictureBox2.Hide()
        PictureBox3.Hide()
        CircularProgressBar1.Hide()
        Label9.Hide()
        CheckBox1.Checked = False
        CheckBox1.Hide()
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        'une archive par saison: "Saison 1.zip", "Saison 2.zip"...
        Try
            ' Lists series/pages/page<séries.pageencours>/<nom>/ on the FTP server and keeps only
            ' .zip entries, stripped of any path and of ".zip": an entry "x/Saison 2.zip" becomes
            ' "Saison 2".
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "series/pages/page" & séries.pageencours & "/" & nom & "/")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
            Dim line As String = sr.ReadLine
            While Not line Is Nothing
                If line.EndsWith(".zip") Then
                    ComboBox1.Items.Add(line.Substring(line.LastIndexOf("/") + 1).Replace(".zip", ""))
                End If
                line = sr.ReadLine
            End While
            sr.Close()
        Catch ex As Exception
            ' On failure ComboBox1 stays empty, so no season can be chosen or downloaded.
            MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
        End Try
        ' Selecting the first season raises SelectedIndexChanged, which runs saisonlocale for it.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        saisonlocale()
    End Sub

    ''' <summary>
    ''' Quand la saison choisie est déjà téléchargée (dossier que Form190 remplit), ComboBox2 liste ses
    ''' épisodes et PictureBox3 permet de les regarder.
    ''' </summary>
    Sub saisonlocale()
        ComboBox2.Items.Clear()
        ' The local season folder is dossérie/<nom>/<season>.
        Dim dossaison As String = dossérie & "/" & nom & "/" & ComboBox1.SelectedItem
        If Directory.Exists(dossaison) AndAlso Directory.GetFiles(dossaison).Length > 0 Then
            ' Episodes are named from the file count, not from the file names: a folder holding 10
            ' files gives "Épisode 1" to "Épisode 10".
            For i As Integer = 1 To Directory.GetFiles(dossaison).Length
                ComboBox2.Items.Add("Épisode " & i)
            Next
            ' Form92.episodeencours is 1-based, hence the minus 1; a value outside 1 to the
            ' episode count makes SelectedIndex throw.
            ComboBox2.SelectedIndex = Form92.episodeencours(nom, ComboBox1.SelectedItem) - 1
            PictureBox3.Show()
        Else
            PictureBox3.Hide()
        End If
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        If ComboBox2.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' The selected index goes back to a 1-based episode number for Form92.lire; séries is
        ' closed as well as this window.
        Form92.lire(nom, ComboBox1.SelectedItem, ComboBox2.SelectedIndex + 1)
        Me.Close()
        séries.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' The season choices are disabled while dl is 1, because the completed handler rebuilds
        ' the zip path from ComboBox1.SelectedItem.
        dl = 1
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        Button1.Enabled = False
        PictureBox3.Hide()
        PictureBox2.Show()
        CircularProgressBar1.Value = 0
        CircularProgressBar1.Text = "0%"
        CircularProgressBar1.Show()
        Label9.Text = ""
        Label9.Show()
        CheckBox1.Show()
        ' Creates dossérie/<nom> if it is missing and does nothing if it already exists, so the
        ' zip can be written into it.
        Directory.CreateDirectory(dossérie & "/" & nom)
        Try
            ' Form1.Timer6 is stopped for the download; the failure branch of the completed
            ' handler starts it again.
            Form1.Timer6.Stop()
            téléchargerfr = New WebClient
            ' The season is downloaded over ipsite, while the listing came from ipserver over FTP.
            ' The task is not awaited: only exceptions raised while starting go to the catch and
            ' the Timer1 retry, and later errors arrive in DownloadFileCompleted.
            téléchargerfr.DownloadFileTaskAsync(New Uri(ipsite & "series/pages/page" & séries.pageencours & "/" & nom & "/" & ComboBox1.SelectedItem & ".zip"), dossérie & "/" & nom & "/" & ComboBox1.SelectedItem & ".zip")
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Retry path: it repeats the same start and re-arms itself on every failure to start, so it
    ''' keeps trying until a download begins.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Try
            Form1.Timer6.Stop()
            téléchargerfr = New WebClient
            téléchargerfr.DownloadFileTaskAsync(New Uri(ipsite & "series/pages/page" & séries.pageencours & "/" & nom & "/" & ComboBox1.SelectedItem & ".zip"), dossérie & "/" & nom & "/" & ComboBox1.SelectedItem & ".zip")
        Catch ex As Exception
            Timer1.Start()
        End Try
    End Sub

    Private Sub téléchargerfr_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles téléchargerfr.DownloadProgressChanged
        ' Both byte counts are turned into display text by func_RoundTaille.
        Dim DLSize As String = func_RoundTaille(e.BytesReceived)
        Dim FileSize As String = func_RoundTaille(e.TotalBytesToReceive)

        Label9.Text = DLSize & " / " & FileSize
        Text = "Téléchargement: " & nom & " " & ComboBox1.SelectedItem & " " & e.ProgressPercentage & "%"
        ' ProgressPercentage feeds both the ring and its text, and the title shows the same
        ' percentage.
        CircularProgressBar1.Value = e.ProgressPercentage
        CircularProgressBar1.Text = e.ProgressPercentage & "%"
    End Sub

    Private Sub téléchargerfr_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles téléchargerfr.DownloadFileCompleted
        If e.Error IsNot Nothing Then
            ' The partial zip is deleted, the window is put back as it was before Button1_Click,
            ' and saisonlocale refreshes the episode list.
            File.Delete(dossérie & "/" & nom & "/" & ComboBox1.SelectedItem & ".zip")
            dl = 0
            Form1.Timer6.Start()
            PictureBox2.Hide()
            CircularProgressBar1.Hide()
            Label9.Hide()
            CheckBox1.Checked = False
            CheckBox1.Hide()
            ComboBox1.Enabled = True
            ComboBox2.Enabled = True
            Button1.Enabled = True
            Text = nom
            MsgBox("Le téléchargement de: " & nom & " " & ComboBox1.SelectedItem & " a échoué", MsgBoxStyle.Critical)
            saisonlocale()
            Exit Sub
        End If
        'Form190 décompresse la saison, remet cette fenêtre en état (dl = 0) et ouvre Form92 ou Form74
        Form190.ShowDialog()
        'ses chemins sont pris à sa création: la prochaine saison aura une nouvelle Form190
        Form190.Dispose()
        ' Run again after Form190 closes so that a season just unpacked lists its episodes.
        saisonlocale()
    End Sub

    Private Sub formséries_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Closing is cancelled while a download is running, so the handlers above never act on a
        ' closed window.
        If dl = 1 Then
            e.Cancel = True
            MsgBox("Merci de patienter téléchargement en cours...", vbOKOnly + vbExclamation, Nothing)
        End If
    End Sub
End Class
