Imports WMPLib
Imports System.Net

Partial Public Class Form16
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button3 As Button
    Friend WithEvents ListBox1 As ListBox
    'page affichée (Form17 y prend l'adresse du film)
    Public pageencours As Integer = 1

    ''' <summary>
    ''' Load applies the theme, sets up the search placeholder, lists the server's page folders into
    ''' ListBox2, then shows a page. Any FTP failure in this sequence only shows the
    ''' unavailable-server message.
    ''' </summary>
    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first line of the theme file picks the colors: 2 gives a fixed dark gray with white
        ' text, 3 uses the ARGB values held in Form1, and any other value leaves the designer
        ' colors unchanged.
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
        ComboBox1.Items.Clear()
        ' The placeholder is both an item and the current text; ComboBox1_Enter clears it on focus
        ' and recherche ignores it.
        ComboBox1.Items.Add("Taper ici pour rechercher")
        ComboBox1.Text = "Taper ici pour rechercher"
        'une ligne par page du serveur (film/pages/page1, page2...): selepage en compte les numéros
        ListBox2.Items.Clear()
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "film/pages/")
            request.Credentials = New NetworkCredential("ftpuser", passftp)
            ' ListDirectory returns one entry name per line, read below until ReadLine gives
            ' Nothing at the end of the stream.
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
            Dim line As String = sr.ReadLine
            While Not line Is Nothing
                ' Keeps only the part after the last slash, so "film/pages/page2" becomes "page2";
                ' a line without a slash gives LastIndexOf -1, so the whole line is kept.
                ListBox2.Items.Add(line.Substring(line.LastIndexOf("/") + 1))
                line = sr.ReadLine
            End While
            sr.Close()
            'à l'ouverture selepage.pagessele vaut 1: la première page est affichée
            selepages()
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Affiche les films de la page choisie dans selepage (selepage.pagessele).
    ''' </summary>
    Public Sub selepages()
        pageencours = selepage.pagessele
        ListBox1.Items.Clear()
        Try
            ' Each call asks the server again. If the listing fails, ListBox1 stays empty and the
            ' title keeps its previous text.
            For Each nomfilm As String In listefilms("page" & pageencours)
                ListBox1.Items.Add(nomfilm)
            Next
            Text = "Film streaming : page " & pageencours
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Les films d'une page du serveur: les fichiers .m4v de film/pages/pageN/ (film.txt n'y tient que
    ''' leur nombre).
    ''' </summary>
    Function listefilms(ByVal page As String) As List(Of String)
        Dim films As New List(Of String)
        Dim request As FtpWebRequest = WebRequest.Create(ipserver & "film/pages/" & page & "/")
        request.Credentials = New NetworkCredential("ftpuser", passftp)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
        Dim line As String = sr.ReadLine
        While Not line Is Nothing
            ' Only .m4v entries count as films; other files in the folder are skipped.
            If line.EndsWith(".m4v") Then
                ' "film/pages/page1/Movie.m4v" becomes "Movie". Replace removes every ".m4v" in
                ' the name, not only the extension.
                films.Add(line.Substring(line.LastIndexOf("/") + 1).Replace(".m4v", ""))
            End If
            line = sr.ReadLine
        End While
        sr.Close()
        Return films
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'choix de la page: selepage rappelle selepages()
        selepage.ShowDialog()
    End Sub

    Private Sub ComboBox1_Enter(sender As Object, e As EventArgs) Handles ComboBox1.Enter
        If ComboBox1.Text = "Taper ici pour rechercher" Then
            ComboBox1.Text = ""
        End If
    End Sub

    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            recherche()
        End If
    End Sub

    ''' <summary>
    ''' Cherche le texte tapé dans les films de toutes les pages, affiche la page du premier film
    ''' trouvé et le sélectionne.
    ''' </summary>
    Sub recherche()
        Dim cherche As String = ComboBox1.Text.ToLower
        ' The lowercased text is tested for emptiness while the placeholder check uses the
        ' original text; either case leaves the list untouched.
        If cherche = "" Or ComboBox1.Text = "Taper ici pour rechercher" Then
            Exit Sub
        End If
        Try
            ' Pages are searched in ListBox2 order, with one FTP listing per page, and the first
            ' film containing the text wins. A failure on any page stops the whole search with the
            ' server message.
            For Each page As String In ListBox2.Items
                For Each nomfilm As String In listefilms(page)
                    ' Both sides are lowercased, so the match ignores case.
                    If nomfilm.ToLower.Contains(cherche) Then
                        ' The page name loses its "page" prefix, so "page12" gives 12, which
                        ' selepages then reads into pageencours.
                        selepage.pagessele = page.Replace("page", "")
                        selepages()
                        ' Once selepages has copied the number, the shared value goes back to 1
                        ' while pageencours keeps the found page.
                        selepage.pagessele = 1
                        ' ListBox1 was just refilled from the same page, so the matching name is
                        ' present and gets selected.
                        ListBox1.SelectedItem = nomfilm
                        Exit Sub
                    End If
                Next
            Next
            MsgBox("Aucun film trouver pour: " & ComboBox1.Text, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Le serveur de Lecteur média est indisponible !!!", MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Modal call; this handler resumes only after Form17 closes.
        Form17.ShowDialog()

    End Sub

    Private Sub Form16_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        Button3.Focus()

        ' Load refills the list through selepages on the next opening.
        ListBox1.Items.Clear()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' Also modal, blocking this window until Form71 closes.
        Form71.ShowDialog()


    End Sub

End Class
