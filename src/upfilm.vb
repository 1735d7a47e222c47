Imports System.Net
Imports System.ComponentModel

Public Class upfilm
    ''' <summary>
    ''' Copies Form1's colours, then fills ListBox1 with one entry per name returned by an FTP
    ''' directory listing of film/pages.
    ''' </summary>
    Private Sub upfilm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        ListBox1.BackColor = Me.BackColor
        ListBox1.ForeColor = Me.ForeColor

        Button1.BackColor = Me.BackColor
        Button1.ForeColor = Me.ForeColor

        Dim request As FtpWebRequest = WebRequest.Create(ipserver & "/film/pages/")
        request.Credentials = New NetworkCredential("ftpuser", passftp)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        Dim sr As New IO.StreamReader(request.GetResponse.GetResponseStream)
        Dim line As String = sr.ReadLine
        While Not line Is Nothing
            ListBox1.Items.Add(line)
            line = sr.ReadLine
        End While
        sr.Close()

        ' With an empty list the inner check can never be true, so nothing is selected. Otherwise
        ' the item named "page" plus the count is chosen: three entries select "page3", which
        ' takes effect only if an entry with exactly that name exists.
        If ListBox1.Items.Count = 0 Then
            If ListBox1.Items.Count > 0 Then ListBox1.SetSelected(ListBox1.Items.Count - 1, True)
        Else
            ListBox1.SelectedItem = ("page" & ListBox1.Items.Count)
        End If


    End Sub

    ''' <summary>
    ''' Downloads film.txt for the selected page over HTTP and opens upfilm2 modally in both
    ''' branches. Content equal to 8 first sets crearpages to 1. The text is converted to a number
    ''' for that comparison, so non-numeric content ends in the Catch message box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim client As New System.Net.WebClient
            Dim contenue As String = client.DownloadString(ipsite & "Film/pages/" & ListBox1.SelectedItem & "/film.txt")


            If contenue = 8 Then
                upfilm2.crearpages = 1
                upfilm2.Enabled = True
                upfilm2.ShowDialog()
            Else
                upfilm2.Enabled = True
                upfilm2.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cleared on close because Load appends the listing, so reopening the form does not show the
    ''' entries twice.
    ''' </summary>
    Private Sub upfilm_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ListBox1.Items.Clear()
    End Sub
End Class
