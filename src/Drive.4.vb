Imports System.IO
Imports System.Net

Partial Public Class Drive
    Inherits System.Windows.Forms.Form

    Private Sub Drive_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ArrListe() As String = File.ReadAllLines(variable.théme)
        If ArrListe(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            MenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            MenuStrip1.ForeColor = Color.White
            ContextMenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            ContextMenuStrip1.ForeColor = Color.White
            ContextMenuStrip2.BackColor = Color.FromArgb(64, 64, 64)
            ContextMenuStrip2.ForeColor = Color.White
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White
            ListBox4.BackColor = Color.FromArgb(64, 64, 64)
            ListBox4.ForeColor = Color.White
        ElseIf ArrListe(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ContextMenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ContextMenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ContextMenuStrip2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ContextMenuStrip2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TabPage1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If

        ftp()
    End Sub

    'Timer1: nouvel essai de la suppression du dossier
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        deldiossier()
    End Sub

    'Timer2: nouvel essai de la liste du drive
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        ftp()
    End Sub

    'Timer3: nouvel essai de la suppression du dossier vide
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        deldossier2()
    End Sub

    'un fichier du drive (vidéo, musique, zip ou .plm), sinon un dossier
    Function estfichier(nom As String) As Boolean
        Return nom.EndsWith(".mp4") Or nom.EndsWith(".mkv") Or nom.EndsWith(".ts") Or nom.EndsWith(".avi") Or nom.EndsWith(".mov") Or nom.EndsWith(".wmv") Or nom.EndsWith(".mp3") Or nom.EndsWith(".zip") Or nom.EndsWith(".plm")
    End Function

    Private Sub ListBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedValueChanged
        If ListBox1.SelectedItem = "" Then
            Exit Sub
        End If

        Dim fichier As Boolean = estfichier(ListBox1.SelectedItem.ToString)
        TéléchargerLeFichierSelectionnerToolStripMenuItem1.Visible = fichier
        LireLeFichierSelectionnerToolStripMenuItem1.Visible = fichier And Not ListBox1.SelectedItem.ToString.EndsWith(".zip")
        SupprimerLeFichierSelectionnerToolStripMenuItem1.Visible = fichier
        PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Visible = fichier
        If TextBox1.Text = "" Then
            SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Visible = Not fichier
        End If
    End Sub

    Private Sub LireLeFichierSelectionnerToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles LireLeFichierSelectionnerToolStripMenuItem2.Click
        lire()
    End Sub

    Private Sub ContextMenuStrip2_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        If ListBox4.SelectedItem = "" Then
            e.Cancel = True
        End If
    End Sub

    'le fichier reçu passe de driveattfile dans le drive
    Private Sub AccpterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccpterToolStripMenuItem.Click
        Dim fichier As String = ListBox4.SelectedItem.ToString.Replace(".plm", ".txt")
        Try
            Dim Request As FtpWebRequest
            Request = DirectCast(FtpWebRequest.Create(ipserver & "Utilisateur/" & tcon & "/driveattfile/" & fichier), FtpWebRequest)
            Request.Method = WebRequestMethods.Ftp.Rename
            Request.RenameTo = "/Utilisateur/" & tcon & "/Dirve/" & fichier
            Request.Credentials = New NetworkCredential("yoannsafe", passftp)
            Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
            Response.Close()
            MsgBox("Le fichier: " & ListBox4.SelectedItem & " a bien été ajouter a votre drive", vbInformation)
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End Try
        ftp()
    End Sub

    Private Sub RefuserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefuserToolStripMenuItem.Click
        Dim fichier As String = ListBox4.SelectedItem.ToString.Replace(".plm", ".txt")
        Try
            Dim Request As FtpWebRequest
            Request = DirectCast(FtpWebRequest.Create(ipserver & "Utilisateur/" & tcon & "/driveattfile/" & fichier), FtpWebRequest)
            Request.Method = WebRequestMethods.Ftp.DeleteFile
            Request.Credentials = New NetworkCredential("yoannsafe", passftp)
            Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
            Response.Close()
            MsgBox("Le fichier: " & ListBox4.SelectedItem & " a bien été refuser", vbInformation)
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End Try
        ftp()
    End Sub

    Sub renomer()
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", vbInformation)
            Exit Sub
        End If

        Dim nouveaunom As String = InputBox("Nouveau nom de: " & ListBox1.SelectedItem, "Renomer le fichier", ListBox1.SelectedItem)
        If nouveaunom = "" Or nouveaunom = ListBox1.SelectedItem Then
            Exit Sub
        End If
        If nouveaunom.Contains("#") Then
            MsgBox("Le caractère: # est interdit", vbCritical)
            Exit Sub
        End If

        Try
            Dim Request As FtpWebRequest
            Request = DirectCast(FtpWebRequest.Create(ipserver & "Utilisateur/" & tcon & "/Dirve" & TextBox1.Text & "/" & ListBox1.SelectedItem.ToString.Replace(".plm", ".txt")), FtpWebRequest)
            Request.Method = WebRequestMethods.Ftp.Rename
            Request.RenameTo = nouveaunom.Replace(".plm", ".txt")
            Request.Credentials = New NetworkCredential("yoannsafe", passftp)
            Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
            Response.Close()
            MsgBox("Le fichier: " & ListBox1.SelectedItem & " a bien été renomer en: " & nouveaunom, vbInformation)
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End Try
        ListBox1.Items.Clear()
        ftp()
    End Sub

    Private Sub RenomerLeFichierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenomerLeFichierToolStripMenuItem.Click
        renomer()
    End Sub

    Private Sub RenomerLeFichierToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RenomerLeFichierToolStripMenuItem1.Click
        renomer()
    End Sub

    'le dossier est choisi parmi ceux du drive, "/" pour revenir dans: Mes fichier
    Sub déplacer()
        If ListBox1.SelectedItem = "" Then
            MsgBox("Merci de sélectionner un fichier", vbInformation)
            Exit Sub
        End If

        Dim dossiers As String = ""
        Try
            Dim request As FtpWebRequest = WebRequest.Create(ipserver & "Utilisateur/" & tcon & "/Dirve/")
            request.Credentials = New NetworkCredential("compteftp", passftp)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
            Dim ligne As String = reader.ReadLine
            While Not ligne Is Nothing
                If Not estfichier(ligne.Replace(".txt", ".plm")) And Not ligne = "index.php" And Not "/" & ligne = TextBox1.Text Then
                    dossiers = dossiers & ligne & vbCrLf
                End If
                ligne = reader.ReadLine
            End While
            reader.Close()
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        Dim dossier As String = InputBox("Déplacer: " & ListBox1.SelectedItem & " vers le dossier:" & vbCrLf & vbCrLf & dossiers & vbCrLf & "(/ pour Mes fichier)", "Déplacer vers")
        If dossier = "" Then
            Exit Sub
        End If

        Dim fichier As String = ListBox1.SelectedItem.ToString.Replace(".plm", ".txt")
        Try
            Dim Request As FtpWebRequest
            Request = DirectCast(FtpWebRequest.Create(ipserver & "Utilisateur/" & tcon & "/Dirve" & TextBox1.Text & "/" & fichier), FtpWebRequest)
            Request.Method = WebRequestMethods.Ftp.Rename
            If dossier = "/" Then
                Request.RenameTo = "/Utilisateur/" & tcon & "/Dirve/" & fichier
            Else
                Request.RenameTo = "/Utilisateur/" & tcon & "/Dirve/" & dossier & "/" & fichier
            End If
            Request.Credentials = New NetworkCredential("yoannsafe", passftp)
            Dim Response As FtpWebResponse = DirectCast(Request.GetResponse(), FtpWebResponse)
            Response.Close()
            MsgBox("Le fichier: " & ListBox1.SelectedItem & " a bien été déplacer vers: " & dossier, vbInformation)
        Catch ex As Exception
            MsgBox("Une erreur est survenue merci de ressayer plus tard", MsgBoxStyle.Exclamation)
        End Try
        ListBox1.Items.Clear()
        ftp()
    End Sub

    Private Sub DéplacerVersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DéplacerVersToolStripMenuItem.Click
        déplacer()
    End Sub

    Private Sub DéplacerVersToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DéplacerVersToolStripMenuItem1.Click
        déplacer()
    End Sub

    Private Sub ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem.Click
        partage()
    End Sub

    Private Sub ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Click
        partage()
    End Sub
End Class
