' Exports the current profile folder to a zip archive, or imports a profile from one, depending on
' azerty (0 exports, anything else imports), and runs the file work on background workers. For an
' export, the profile name is written into nom.txt inside the folder, the folder is zipped, and
' nom.txt is then deleted. For an import, the zip is extracted into a temp folder so nom.txt can
' be read and the name checked, then the same zip is extracted again into a new profile folder.
' While a worker is busy, dl is 1 and the form cannot be closed.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Public Class Form202
    ''' <summary>
    ''' 1 while a background job is running; Form202_Closing reads it to refuse closing, and each
    ''' completion path sets it back to 0 before closing.
    ''' </summary>
    Dim dl As Integer
    Public azerty As Integer = 0
    ''' <summary>
    ''' Name of the profile being imported, kept so the BackgroundWorker3 completion handler can
    ''' clean up or report on it.
    ''' </summary>
    Dim nom As String = ""

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Set at the start of the export job, so closing is blocked while the archive is built.
        dl = 1
        ' nom.txt travels inside the archive so an import can recreate the folder under the same
        ' profile name.
        Dim writer As StreamWriter = New StreamWriter(dosprofils & nomprofils & "\nom.txt")
        writer.WriteLine(nomprofils)
        writer.Close()
        ' The archive name built here must match the one Form202_Load checks for an existing file.
        ZipFile.CreateFromDirectory(dosprofils & nomprofils, FolderBrowserDialog1.SelectedPath & "\exportation du profil de " & nomprofils & ".zip")

    End Sub

    Private Sub Form202_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first line of the theme file picks the colours: "2" gives dark grey and "3" uses
        ' Form1's stored ARGB colours. Any other value keeps the designer colours.
        Dim theme As String() = File.ReadAllLines(variable.théme)
        If theme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ProgressBar1.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf theme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ProgressBar1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        End If
        If azerty = 0 Then
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                ' ZipFile.CreateFromDirectory throws if the target file already exists, so an
                ' existing file is caught here before the worker starts.
                If File.Exists(FolderBrowserDialog1.SelectedPath & "\exportation du profil de " & nomprofils & ".zip") Then
                    MsgBox("Le fichier exister déjà merci de sélectionnez un autre dossier", MsgBoxStyle.Exclamation)
                    Me.Close()
                Else
                    Me.Text = "Exportation du profil: " & nomprofils
                    BackgroundWorker1.RunWorkerAsync()
                End If
            Else
                Me.Close()
            End If
        Else
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Set before the worker starts, so the form stays open through both import stages
                ' until a completion handler resets it.
                dl = 1
                Me.Text = "Recherche du profil..."
                BackgroundWorker2.RunWorkerAsync()
            Else
                MsgBox("Merci de sélectionnez un profil", MsgBoxStyle.Exclamation)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs even when the export failed, so the profile folder does not keep the added file.
        File.Delete(dosprofils & nomprofils & "\nom.txt")
        dl = 0
        If e.Error IsNot Nothing Then
            MsgBox("L’exportation du profil: " & nomprofils & " a échoué" & vbNewLine & e.Error.Message, MsgBoxStyle.Exclamation)
            Me.Close()
            Return
        End If
        MsgBox("Exportation du profil: " & nomprofils & " est terminer", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub Form202_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Cancels the close while a job runs; the message shown depends on the mode in azerty.
        If dl = 1 Then
            e.Cancel = True
            If azerty = 0 Then
                MsgBox("L’exportation du profil de: " & nomprofils & " est en cours" & vbNewLine & "merci de patienter", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Une importation est en cours" & vbNewLine & "merci de pantienter", MsgBoxStyle.Exclamation)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Accepts a name only if it is non-empty, has no invalid file-name characters, and resolves to
    ''' a direct child of the profiles folder. With dosprofils "C:\p\", the name "x" gives parent
    ''' "C:\p", which matches. The name "." resolves to "C:\p", whose parent "C:\" is rejected.
    ''' </summary>
    Private Function NomDeProfilValide(nomProfil As String) As Boolean
        If String.IsNullOrEmpty(nomProfil) OrElse nomProfil.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Return False
        End If
        Dim cible As String = Path.GetFullPath(dosprofils & nomProfil)
        Dim parent As String = Path.GetDirectoryName(cible)
        Dim base As String = Path.GetFullPath(dosprofils & ".")
        ' GetDirectoryName returns Nothing when the path resolves to a drive root, so that case is
        ' rejected too.
        Return parent IsNot Nothing AndAlso String.Equals(parent.TrimEnd(Path.DirectorySeparatorChar), base.TrimEnd(Path.DirectorySeparatorChar), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Directory.CreateDirectory(dosprofils & "\temp\")
        ' If any entry already exists under temp, extraction throws, and the completion handler
        ' reports the profile as corrupt.
        ZipFile.ExtractToDirectory(OpenFileDialog1.FileName, dosprofils & "\temp\")
    End Sub

    Private Sub BackgroundWorker3_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        ' Temp still exists at this point because it is only removed in this worker's completion
        ' handler.
        Dim nom As String() = File.ReadAllLines(dosprofils & "\temp\nom.txt")
        ZipFile.ExtractToDirectory(OpenFileDialog1.FileName, dosprofils & nom(0))
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' An archive without nom.txt has no name to import under, so it is treated as corrupt.
        If e.Error IsNot Nothing OrElse Not File.Exists(dosprofils & "\temp\nom.txt") Then
            dl = 0
            If Directory.Exists(dosprofils & "\temp\") Then
                Directory.Delete(dosprofils & "\temp\", True)
            End If
            MsgBox("Le profil est corrompu", MsgBoxStyle.Exclamation)
            Me.Close()
            Return
        End If
        Dim nom As String() = File.ReadAllLines(dosprofils & "\temp\nom.txt")
        ' An existing profile is never overwritten; temp is cleared and the import stops.
        If Directory.Exists(dosprofils & nom(0)) Then
            dl = 0
            MsgBox("Le profil: " & nom(0) & " existe déjà", MsgBoxStyle.Exclamation)
            For Each Fichier In Directory.GetFiles(dosprofils & "\temp\")
                Dim fichierInfo As FileInfo = New FileInfo(Fichier)
                File.Delete(Fichier)
            Next
            For Each dossier In Directory.GetDirectories(dosprofils & "\temp\")
                Dim Dir As FileInfo = New FileInfo(dossier)
                Directory.Delete(dossier, True)
            Next
            ' The non-recursive Directory.Delete requires temp to be empty, which is why the files
            ' and subfolders are removed first.
            Directory.Delete(dosprofils & "\temp\")
            Me.Close()
        Else
            Try
                ' An invalid name is thrown into the Catch block, which reuses the same temp
                ' cleanup and the corrupt-profile message.
                If Not NomDeProfilValide(nom(0)) Then
                    Throw New InvalidDataException()
                End If
                ' The empty target folder is created on the UI thread before extraction; dl stays
                ' 1 because BackgroundWorker3 now takes over.
                Directory.CreateDirectory(dosprofils & nom(0))
                Me.nom = nom(0)
                Me.Text = "Importation du profil: " & nom(0)
                BackgroundWorker3.RunWorkerAsync()
            Catch ex As Exception
                For Each Fichier In Directory.GetFiles(dosprofils & "\temp\")
                    Dim fichierInfo As FileInfo = New FileInfo(Fichier)
                    File.Delete(Fichier)
                Next
                For Each dossier In Directory.GetDirectories(dosprofils & "\temp\")
                    Dim Dir As FileInfo = New FileInfo(dossier)
                    Directory.Delete(dossier, True)
                Next
                Directory.Delete(dosprofils & "\temp\")
                dl = 0
                MsgBox("Le profil est corrompu", MsgBoxStyle.Exclamation)
                Me.Close()

            End Try
        End If
    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        ' Temp is removed first, whether the second extraction succeeded or not.
        For Each Fichier In Directory.GetFiles(dosprofils & "\temp\")
            Dim fichierInfo As FileInfo = New FileInfo(Fichier)
            File.Delete(Fichier)
        Next
        For Each dossier In Directory.GetDirectories(dosprofils & "\temp\")
            Dim Dir As FileInfo = New FileInfo(dossier)
            Directory.Delete(dossier, True)
        Next
        Directory.Delete(dosprofils & "\temp\")
        If e.Error IsNot Nothing Then
            dl = 0
            ' Removes whatever was partly extracted so no incomplete profile remains.
            If Directory.Exists(dosprofils & nom) Then
                Directory.Delete(dosprofils & nom, True)
            End If
            MsgBox("L'importation du profil: " & nom & " a échoué" & vbNewLine & e.Error.Message, MsgBoxStyle.Exclamation)
            Me.Close()
            Return
        End If
        ' The second extraction also copied nom.txt into the new profile; it is only needed inside
        ' archives.
        File.Delete(dosprofils & nom & "\nom.txt")
        ComboBox1.Items.Clear()
        ' ComboBox1 serves as a scratch list. The count includes every profile folder, then the
        ' current profile is removed to see if others exist. For example, 3 folders give a count
        ' of 3 and leave 2, so the menu item is shown; if only the current profile exists, 0 are
        ' left and it is hidden.
        For Each Item In Directory.GetDirectories(dosprofils)
            Dim Di As DirectoryInfo = New DirectoryInfo(Item)
            ComboBox1.Items.Add(Di.Name)
        Next
        coutprofils = ComboBox1.Items.Count
        Form3.Label43.Text = "Nombre de profils: " & coutprofils
        ComboBox1.Items.Remove(nomprofils)
        If ComboBox1.Items.Count = 0 Then
            Form1.ChangerDeProfilsToolStripMenuItem.Visible = False
        Else
            Form1.ChangerDeProfilsToolStripMenuItem.Visible = True
        End If
        ComboBox1.Items.Clear()
        MsgBox("Le profil: " & nom & " a bien été importer", MsgBoxStyle.Information)
        dl = 0
        Me.Close()

    End Sub

End Class
