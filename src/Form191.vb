' Uploads a local playlist folder to an FTP server under a chosen category, after checking that
' the category has no playlist of the same name. On load the form applies the theme from the theme
' file and lists the files of the playlist picked in Form192's ComboBox1. Button1 lists the
' category folder on the server and copies each entry as an empty folder under variable.cozip,
' then checks that copy for a name clash. With no clash, upplaylist writes the description text
' files, upplaylist3 creates the folder under the owner's account, and upplaylist2 creates the
' folder under the category and opens Form193. Each network step that fails starts its own timer,
' whose Tick handler stops that timer and repeats the same step.
Imports System.IO
Imports System.Net

Public Class Form191
    Private Sub Form191_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first line of the theme file is read: 2 selects the dark colours, 3 selects the
        ' custom colours held on Form1, and any other value keeps the designer colours. An empty
        ' file makes theme2(0) throw.
        Dim theme2() As String = System.IO.File.ReadAllLines(variable.théme) ' theme (enable/désactiver)
        If theme2(0) = 2 Then ' theme sombre


            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.BackColor = Color.FromArgb(64, 64, 64)
            Label2.BackColor = Color.FromArgb(64, 64, 64)
            Label3.BackColor = Color.FromArgb(64, 64, 64)
            Label4.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)

            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            ListBox1.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White
            Button1.ForeColor = Color.White
        ElseIf theme2(0) = 3 Then ' theme perso

            ' The custom theme takes its ARGB parts from fields on Form1, and FromArgb throws
            ' ArgumentException if any part lies outside 0 to 255.
            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label2.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label3.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label4.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else

        End If

        ' Clearing first means that loading the form again lists each file once instead of adding
        ' a second copy.
        ListBox1.Items.Clear()
        ' Label4 holds the playlist name taken from Form192, and every local path and server URL
        ' below is built from Label4.Text.
        Label4.Text = Form192.ComboBox1.SelectedItem
        ' GetFiles returns full paths of files only, so subfolders of the playlist folder are not
        ' listed.
        For Each fil As String In Directory.GetFiles(variable.dosplaylist + "/" + Label4.Text)
            ' Name is the last path segment, so ".../ete/song.mp3" adds "song.mp3".
            Dim di As DirectoryInfo = New DirectoryInfo(fil) ' check le fichier
            ListBox1.Items.Add(di.Name) ' ajouter a la list check
        Next
        ComboBox1.SelectedItem = "autre"
        Button1.Text = "Mettre en ligne: " + Label4.Text

    End Sub

    ''' <summary>
    ''' Returns True only when base joined to nom resolves to a path strictly inside base. The two
    ''' strings are joined with no separator, so base must end with one: base "C:\z\" with nom
    ''' "rock" gives "C:\z\rock" (True), nom "..\x" gives "C:\x" (False), and base "C:\z" with
    ''' "rock" gives "C:\zrock" (False).
    ''' </summary>
    Private Shared Function EstDansDossier(base As String, nom As String) As Boolean
        Try
            ' The trailing separator is trimmed and then added back once, so a root written with
            ' or without a slash compares the same way. An empty base stands for the current
            ' directory.
            Dim racine As String = Path.GetFullPath(If(String.IsNullOrEmpty(base), ".", base)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
            Dim cible As String = Path.GetFullPath(base & nom)
            ' The comparison ignores case, as Windows paths do, and an empty nom resolves to the
            ' root itself and is rejected.
            Return cible.StartsWith(racine & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try


            ' ListDirectory on the category URL returns one entry name per line. If the folder is
            ' missing, GetResponse throws a WebException with status 550, which the first Catch
            ' handles.
            Dim request4 As FtpWebRequest = WebRequest.Create(variable.ipserver & "/playlist/" & ComboBox1.SelectedItem & "/")
            request4.Credentials = New NetworkCredential("brirono", variable.passftp)
            request4.Method = WebRequestMethods.Ftp.ListDirectory
            Using reader5 As New StreamReader(request4.GetResponse().GetResponseStream())
                Dim ligne As String = reader5.ReadLine()
                While ligne IsNot Nothing
                    ' Each server entry is copied as an empty local folder, so the clash test
                    ' below becomes a local Directory.Exists. Names that would resolve outside
                    ' cozip are skipped.
                    If EstDansDossier(variable.cozip, ligne) Then
                        IO.Directory.CreateDirectory(variable.cozip + ligne)
                    End If
                    ligne = reader5.ReadLine()
                End While
            End Using
            If IO.Directory.Exists(variable.cozip + Label4.Text) Then
                ' The copy is cleared in both branches, so the next check starts from an empty
                ' cozip. Directory.Delete without the recursive flag removes empty folders only,
                ' and the copied folders are created empty.
                For Each fil As String In Directory.GetDirectories(variable.cozip) ' pour ne pas avoir de soucis on supprime la playliste que nous voulons upload
                    ' FileInfo on a folder path still gives its last segment as Name, which is
                    ' appended to cozip again to rebuild the path.
                    Dim di As FileInfo = New FileInfo(fil)
                    Directory.Delete(variable.cozip + di.Name)

                Next
                MsgBox("La playlist: " + Label4.Text + " existe déjà dans la catégorie: " & ComboBox1.SelectedItem, MsgBoxStyle.Critical)
            Else
                For Each fil As String In Directory.GetDirectories(variable.cozip) ' pour ne pas avoir de soucis on supprime la playliste que nous voulons upload
                    Dim di As FileInfo = New FileInfo(fil)
                    Directory.Delete(variable.cozip + di.Name)

                Next
                ' The playlist name is stored in the shared variable before the upload chain
                ' starts.
                variable.playlistnom = Label4.Text
                upplaylist()
 

            End If
        Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso DirectCast(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
            ' The category folder is missing on the server: retrying would not change that.
            MsgBox("La catégorie: " & ComboBox1.SelectedItem & " n'existe pas sur le serveur.", MsgBoxStyle.Critical)
        Catch ex As Exception
            ' Any other failure, whether the server is unreachable or a later step throws, clears
            ' the mirror and hands the whole check to Timer1. Timer1 retries with no limit.
            For Each fil As String In Directory.GetDirectories(variable.cozip) ' pour ne pas avoir de soucis on supprime la playliste que nous voulons upload
                Dim di As FileInfo = New FileInfo(fil)
                Directory.Delete(variable.cozip + di.Name)

            Next
            Timer1.Start()

        End Try
    End Sub

    ''' <summary>
    ''' The timer is stopped first so that it fires once per attempt. Only the general Catch starts
    ''' it again, and the body repeats Button1_Click step for step.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Try


            Dim request4 As FtpWebRequest = WebRequest.Create(variable.ipserver & "/playlist/" & ComboBox1.SelectedItem & "/")
            request4.Credentials = New NetworkCredential("brirono", variable.passftp)
            request4.Method = WebRequestMethods.Ftp.ListDirectory
            Using reader5 As New StreamReader(request4.GetResponse().GetResponseStream())
                Dim ligne As String = reader5.ReadLine()
                While ligne IsNot Nothing
                    If EstDansDossier(variable.cozip, ligne) Then
                        IO.Directory.CreateDirectory(variable.cozip + ligne)
                    End If
                    ligne = reader5.ReadLine()
                End While
            End Using
            If IO.Directory.Exists(variable.cozip + Label4.Text) Then
                For Each fil As String In Directory.GetDirectories(variable.cozip) ' pour ne pas avoir de soucis on supprime la playliste que nous voulons upload
                    Dim di As FileInfo = New FileInfo(fil)
                    Directory.Delete(variable.cozip + di.Name)

                Next
                MsgBox("La playlist: " + Label4.Text + " existe déjà dans la catégorie: " & ComboBox1.SelectedItem, MsgBoxStyle.Critical)
            Else
                For Each fil As String In Directory.GetDirectories(variable.cozip) ' pour ne pas avoir de soucis on supprime la playliste que nous voulons upload
                    Dim di As FileInfo = New FileInfo(fil)
                    Directory.Delete(variable.cozip + di.Name)

                Next
                variable.playlistnom = Label4.Text
                upplaylist()


            End If
        Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso DirectCast(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
            ' A missing category stops the retries here too, because no timer is started on this
            ' path.
            MsgBox("La catégorie: " & ComboBox1.SelectedItem & " n'existe pas sur le serveur.", MsgBoxStyle.Critical)
        Catch ex As Exception
            For Each fil As String In Directory.GetDirectories(variable.cozip) ' pour ne pas avoir de soucis on supprime la playliste que nous voulons upload
                Dim di As FileInfo = New FileInfo(fil)
                Directory.Delete(variable.cozip + di.Name)

            Next
            Timer1.Start()

        End Try
    End Sub
    ''' <summary>
    ''' Writes seven text files into the playlist folder, and StreamWriter replaces any file of the
    ''' same name. The server folders are created only afterwards, through upplaylist3.
    ''' </summary>
    Sub upplaylist()
        ' ajouter la musique et les infos pour le serveur '

        Dim sw1 As StreamWriter
        Dim sw2 As StreamWriter
        Dim sw3 As StreamWriter
        Dim sw4 As StreamWriter
        Dim sw5 As StreamWriter
        Dim sw6 As StreamWriter
        Dim sw7 As StreamWriter


        ' ajouter la musique dans le dossier temporaire '
        sw1 = New StreamWriter(variable.dosplaylist + "\musique.txt")
        For Each j In ListBox1.Items
            sw1.WriteLine(j)
        Next
        sw1.Close()
        ' fin

        ' ajouter le propriétaire '
        Dim owner() As String = System.IO.File.ReadAllLines(variable.compteco)


        ' The first line of the account file is the owner name. upplaylist3 reads the same line
        ' again to build the user folder path.
        Dim proprio As String = owner(0)
        sw2 = New StreamWriter(variable.dosplaylist + "\info.txt")
        sw2.WriteLine((proprio))
        sw2.Close()

        ' fin


        sw3 = New StreamWriter(variable.dosplaylist + "\info2.txt")
        sw3.WriteLine("Mis en ligne depuis le pc: " + My.Computer.Name)
        sw3.WriteLine("")
        ' Parts are not zero-padded, so a day 5 in month 3 at 9:07 is written as "5/3/… a 9:7".
        sw3.WriteLine("Mis en ligne le: " & Today.Day & "/" & Today.Month & "/" & Today.Year & " a " & TimeOfDay.Hour & ":" & TimeOfDay.Minute)
        sw3.Close()
        ' fin

        sw4 = New StreamWriter(variable.dosplaylist + "\cheminplaylist.txt")
        ' Unlike the FTP requests, these lines join ipserver directly to "playlist/". With
        ' category "rock" and playlist "ete", this line is ipserver & "playlist/rock/ete/".
        sw4.WriteLine(variable.ipserver & "playlist/" & ComboBox1.SelectedItem & "/" & Label4.Text & "/")
        sw4.Close()

        sw5 = New StreamWriter(variable.dosplaylist + "\info3.txt")
        ' Same folder as cheminplaylist.txt, plus the archive named after the playlist, e.g.
        ' ".../rock/ete/ete.zip".
        sw5.WriteLine(variable.ipserver & "playlist/" & ComboBox1.SelectedItem & "/" & Label4.Text & "/" & Label4.Text & ".zip")
        sw5.Close()

        sw6 = New StreamWriter(variable.dosplaylist + "\info4.txt")
        sw6.WriteLine(variable.ipserver & "playlist/" & ComboBox1.SelectedItem & "/" & Label4.Text & "/info.txt")
        sw6.Close()

        sw7 = New StreamWriter(variable.dosplaylist + "\info5.txt")
        sw7.WriteLine(variable.ipserver & "playlist/" & ComboBox1.SelectedItem & "/" & Label4.Text & "/musique.txt")
        sw7.Close()
        ' All seven files are written before any folder is created on the server.
        upplaylist3()
    End Sub
    ''' <summary>
    ''' Creates the playlist folder inside the category on the server, then opens Form193 as a modal
    ''' dialog. It is reached only after upplaylist3 succeeds.
    ''' </summary>
    Sub upplaylist2()
        Try


            Dim request2 As FtpWebRequest ' creer un dossier
            request2 = WebRequest.Create(variable.ipserver & "/playlist/" & ComboBox1.SelectedItem & "/" & Label4.Text)
            Dim outputStr As Stream = Nothing
            request2.Credentials = New NetworkCredential("brirono", variable.passftp)
            request2.Method = WebRequestMethods.Ftp.MakeDirectory
            ' GetResponse sends the MKD command. Any failure, including an error reply from the
            ' server, goes to the Catch and starts Timer2.
            Dim WRResponse1 As FtpWebResponse = request2.GetResponse()
            outputStr = WRResponse1.GetResponseStream()
            outputStr.Close()
            WRResponse1.Close()
            ' ShowDialog blocks here until Form193 is closed.
            Form193.ShowDialog()
        Catch ex As Exception
            Timer2.Start()
            ' erreur si servrur pas allumer '
        End Try

    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Repeats upplaylist2 once per tick. This handler has no case for status 550, so every
        ' failure starts the timer again.
        Timer2.Stop()
        Try

            Dim request2 As FtpWebRequest ' creer un dossier
            request2 = WebRequest.Create(variable.ipserver & "/playlist/" & ComboBox1.SelectedItem & "/" & Label4.Text)
            Dim outputStr As Stream = Nothing
            request2.Credentials = New NetworkCredential("brirono", variable.passftp)
            request2.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim WRResponse1 As FtpWebResponse = request2.GetResponse()
            outputStr = WRResponse1.GetResponseStream()
            outputStr.Close()
            WRResponse1.Close()
            Form193.ShowDialog()
        Catch ex As Exception
            Timer2.Start()
            ' erreur si servrur pas allumer '
        End Try
    End Sub
    ''' <summary>
    ''' Creates "&lt;playlist&gt; - catégorie - &lt;category&gt;" under the owner's playlist folder
    ''' on the server, e.g. "ete - catégorie - rock/", before the category folder is made.
    ''' </summary>
    Sub upplaylist3()

        Try
            ' A failure to read the account file also lands in the Catch and starts Timer3.
            Dim owner() As String = System.IO.File.ReadAllLines(variable.compteco)
            Dim request2 As FtpWebRequest ' creer un dossier
            request2 = WebRequest.Create(variable.ipserver & "/utilisateur/" & owner(0) & "/playlist/" & Label4.Text & " - catégorie - " & ComboBox1.SelectedItem & "/")
            Dim outputStr As Stream = Nothing
            request2.Credentials = New NetworkCredential("brirono", variable.passftp)
            request2.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim WRResponse1 As FtpWebResponse = request2.GetResponse()
            outputStr = WRResponse1.GetResponseStream()
            outputStr.Close()
            WRResponse1.Close()

            ' The category folder is requested only after the user folder exists. upplaylist2
            ' handles its own errors, so they do not reach this Catch.
            upplaylist2()
        Catch ex As Exception
            Timer3.Start()
            ' erreur si servrur pas allumer '
        End Try

    End Sub
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Repeats upplaylist3 once per tick. A 550 reply shows a message and ends the retries, and
        ' any other failure starts the timer again.
        Timer3.Stop()
        Try
            Dim owner() As String = System.IO.File.ReadAllLines(variable.compteco)
            Dim request2 As FtpWebRequest ' creer un dossier
            request2 = WebRequest.Create(variable.ipserver & "/utilisateur/" & owner(0) & "/playlist/" & Label4.Text & " - catégorie - " & ComboBox1.SelectedItem & "/")
            Dim outputStr As Stream = Nothing
            request2.Credentials = New NetworkCredential("brirono", variable.passftp)
            request2.Method = WebRequestMethods.Ftp.MakeDirectory
            Dim WRResponse1 As FtpWebResponse = request2.GetResponse()
            outputStr = WRResponse1.GetResponseStream()
            outputStr.Close()
            WRResponse1.Close()

            upplaylist2()
        Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso DirectCast(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
            MsgBox("Le dossier de la playlist: " + Label4.Text + " n'a pas pu être créé sur le serveur.", MsgBoxStyle.Critical)
        Catch ex As Exception
            Timer3.Start()
            ' erreur si servrur pas allumer '
        End Try
    End Sub

End Class
