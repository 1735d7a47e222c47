Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Net

Partial Public Class séries
    Inherits System.Windows.Forms.Form

    'page affichée (formséries y prend l'adresse des saisons)
    Public pageencours As Integer = 1

    Private Sub séries_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first line of the theme file picks the palette: 2 gives a fixed dark gray with white
        ' text, 3 uses the ARGB components held on Form1, and any other value keeps the designer
        ' colors.
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.ForeColor = Color.White
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White
            For Each bouton As Button In {Button2, Button3, Button6}
                bouton.BackColor = Color.FromArgb(64, 64, 64)
                bouton.ForeColor = Color.White
            Next
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            For Each bouton As Button In {Button2, Button3, Button6}
                bouton.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
                bouton.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Next
        End If
        ' The placeholder is both the only item and the displayed text; ComboBox1_Enter clears it
        ' and recherche ignores it, so all four places must use exactly the same string.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("Taper ici pour rechercher")
        ComboBox1.Text = "Taper ici pour rechercher"
        'une ligne par page du serveur (series/pages/page1, page2...): selepagesseries en compte les numéros
        ListBox2.Items.Clear()
        Try
            ' ListDirectory answers with one name per line, and each name becomes one entry in
            ' ListBox2, such as "page2".
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "series/pages/")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
            Dim line As String = sr.ReadLine
            While Not line Is Nothing
                ' Only the part after the last slash is kept, so "series/pages/page2" becomes
                ' "page2"; with no slash LastIndexOf gives -1, and the whole line is kept.
                ListBox2.Items.Add(line.Substring(line.LastIndexOf("/") + 1))
                line = sr.ReadLine
            End While
            sr.Close()
            'à l'ouverture selepagesseries.pagesseleséries vaut 1: la première page est affichée
            selepages()
        Catch ex As Exception
            ' On any listing failure ListBox1 stays empty; selepages is not reached, so the title
            ' keeps its designer text.
            MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Affiche les séries de la page choisie dans selepagesseries (pagesseleséries).
    ''' </summary>
    Public Sub selepages()
        ' The page number comes from the dialog's value and is copied into pageencours, which
        ' drives the folder name and the window title.
        pageencours = selepagesseries.pagesseleséries
        ListBox1.Items.Clear()
        Try
            ' The folder name is built the same way ListBox2 entries look, for example page 3
            ' gives "page3".
            For Each nomserie As String In listeseries("page" & pageencours)
                ListBox1.Items.Add(nomserie)
            Next
            Text = "Séries streaming : page " & pageencours
        Catch ex As Exception
            MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Les séries d'une page du serveur: un dossier par série dans series/pages/pageN/ (les fichiers
    ''' .txt de la page ne sont pas des séries).
    ''' </summary>
    Function listeseries(ByVal page As String) As List(Of String)
        Dim lesseries As New List(Of String)
        ' The trailing slash lists the contents of the page folder itself.
        Dim request As FtpWebRequest = WebRequest.Create(ipserver & "series/pages/" & page & "/")
        request.Credentials = New NetworkCredential("ftpuser", passftp)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
        Dim line As String = sr.ReadLine
        While Not line Is Nothing
            ' Only names ending exactly in lower-case ".txt" are skipped; every other entry,
            ' including other files, is returned as a series.
            If Not line.EndsWith(".txt") Then
                lesseries.Add(line.Substring(line.LastIndexOf("/") + 1))
            End If
            line = sr.ReadLine
        End While
        ' No exception is caught here; selepages and recherche catch connection failures and show
        ' the server message.
        sr.Close()
        Return lesseries
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' ShowDialog is modal, so this form stays blocked until the dialog closes.
        selepagesseries.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionner une série", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The selected name is handed to formséries before it opens, so the dialog knows which
        ' series to load.
        formséries.nom = ListBox1.SelectedItem
        formséries.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Form181.ShowDialog()
    End Sub

    Private Sub ComboBox1_Enter(sender As Object, e As EventArgs) Handles ComboBox1.Enter
        If ComboBox1.Text = "Taper ici pour rechercher" Then
            ComboBox1.Text = ""
        End If
    End Sub

    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only the Enter key starts a search; typing alone does not.
            recherche()
        End If
    End Sub

    ''' <summary>
    ''' Cherche le texte tapé dans les séries de toutes les pages, affiche la page de la première
    ''' série trouvée et la sélectionne.
    ''' </summary>
    Sub recherche()
        ' The text is lower-cased once and each name is lower-cased before Contains, so "Lost"
        ' matches "lost" and "LOST".
        Dim cherche As String = ComboBox1.Text.ToLower
        If cherche = "" Or ComboBox1.Text = "Taper ici pour rechercher" Then
            Exit Sub
        End If
        Try
            ' Pages are scanned in the order the server listed them, with one FTP request per
            ' page, so the first match follows that order rather than numeric order.
            For Each page As String In ListBox2.Items
                For Each nomserie As String In listeseries(page)
                    If nomserie.ToLower.Contains(cherche) Then
                        ' For a match on "page12", Replace leaves "12", which becomes the page
                        ' that selepages shows.
                        selepagesseries.pagesseleséries = page.Replace("page", "")
                        selepages()
                        ' The dialog value is put back to 1 after selepages has copied the found
                        ' page into pageencours, so the displayed page is not affected.
                        selepagesseries.pagesseleséries = 1
                        ' The item is selected by its text in the list that was just refreshed for
                        ' that page.
                        ListBox1.SelectedItem = nomserie
                        Exit Sub
                    End If
                Next
            Next
            ' This is reached only when no page contains a name with the search text.
            MsgBox("Aucune série trouver pour: " & ComboBox1.Text, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Le serveur de lecteur média est indisponible", MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
