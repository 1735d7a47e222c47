''' <summary>
''' Le drive (Drive), ouvert par le menu Drive de Form1 quand le compte est connecté, sur les serveurs locaux.
''' Chaque test vide ensuite les drives et les fichiers en attente des comptes de départ.
''' </summary>
Public Class Drive
    Implements IDisposable

    ''' <summary>
    ''' Root of the local server tree, taken from LECTEUR_SERVEUR like in the dictation tests.
    ''' </summary>
    Private Shared ReadOnly serveur As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR")
    Private Shared ReadOnly utilisateurs As String = Path.Combine(serveur, "arbre/Utilisateur")
    ''' <summary>
    ''' Drive folder of the account alice on the server, spelled as the server stores it.
    ''' </summary>
    Private Shared ReadOnly dirve As String = Path.Combine(utilisateurs, "alice/Dirve")
    ''' <summary>
    ''' Local folder for files sent to the drive and for downloads; it is created in the constructor
    ''' and removed in Dispose.
    ''' </summary>
    Private Shared ReadOnly local As String = Path.Combine(Path.GetTempPath(), "drive tests")

    Public Sub New()
        Ecran.Demarrer()
        Directory.CreateDirectory(local)
    End Sub

    ' Les boucles typent leur variable: « For Each compte » prendrait variable.compte du lecteur.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test. This empties the drive and pending-file folders of
        ' both accounts so each test starts from empty folders.
        For Each nom As String In {"alice", "bob"}
            For Each dossier As String In {"Dirve", "driveattfile"}
                Dim d = New DirectoryInfo(Path.Combine(utilisateurs, nom, dossier))
                ' Each index.php at the top of a folder is kept; everything else in these folders
                ' goes, including subfolders.
                For Each fichier As FileInfo In d.GetFiles().Where(Function(x) x.Name <> "index.php")
                    fichier.Delete()
                Next
                For Each sous As DirectoryInfo In d.GetDirectories()
                    sous.Delete(True)
                Next
            Next
        Next
        Directory.Delete(local, True)
    End Sub

    ''' <summary>
    ''' The name Drive here means this test class, so the app's form is reached through its full
    ''' type name.
    ''' </summary>
    Private Shared Function F() As lecteur_média.Drive
        Return Fenetres.Drive
    End Function

    Private Shared Function Liste() As String()
        ' The items are read through Executer, like every other control read in these tests.
        Return Executer(Function() F().ListBox1.Items.Cast(Of String).ToArray())
    End Function

    ''' <summary>Un fichier dans le drive d'alice sur le serveur.</summary>
    Private Shared Sub Deposer(nom As String, Optional contenu As String = "contenu")
        Dim chemin = Path.Combine(dirve, nom)
        ' Parent folders are created first, so nested names such as Photos/Vacances/plage.mp4 can
        ' be placed directly.
        Directory.CreateDirectory(Path.GetDirectoryName(chemin))
        File.WriteAllText(chemin, contenu)
    End Sub

    ''' <summary>
    ''' Connecte le compte, ouvre le drive par le menu de Form1 et fait l'action; puis ferme le drive (jeté,
    ''' pour que la prochaine ouverture relise le compte connecté) et déconnecte.
    ''' </summary>
    Private Shared Sub DansLeDrive(action As Action, Optional compte As String = "alice")
        ' The nested Try blocks make sure the drive is closed and the account disconnected even
        ' when the action fails.
        Connecter(compte)
        Try
            OublierMessages()
            Lancer(Sub() Fenetres.Form1.DriveToolStripMenuItem.PerformClick())
            ' If the drive never opens, the messages seen so far are joined into the failure text
            ' to show why.
            Assert.True(Attendre(Function() Fenetres.Drive.Visible), String.Join(" | ", Messages))
            Try
                action()
            Finally
                Executer(Sub()
                             If F().Visible Then F().Close()
                             Fenetres.Drive = Nothing
                         End Sub)
            End Try
        Finally
            Deconnecter(compte)
        End Try
    End Sub

    ''' <summary>Clique l'article (il peut ouvrir une fenêtre modale) et attend le message qui finit l'action.</summary>
    Private Shared Sub Choisir(article As Func(Of ToolStripItem), message As String)
        Lancer(Sub() article().PerformClick())
        ' The wait ends only when the last message equals the expected one, so a caller must drop
        ' or change an identical earlier message first.
        Assert.True(Attendre(Function() DernierMessage() = message, 30), String.Join(" | ", Messages))
    End Sub

    ''' <summary>Un double clic sur la liste du drive (ouvre le dossier choisi).</summary>
    Private Shared Sub DoubleCliquer()
        ' OnDoubleClick is a protected method of the control, so the event is raised through Lever
        ' by name.
        Executer(Sub() Lever(F().ListBox1, "OnDoubleClick", EventArgs.Empty))
    End Sub

    <Fact>
    Public Sub Le_drive_liste_les_fichiers_et_les_fichiers_en_attente_du_compte()
        ' The .txt file is listed as .plm, and the folder's index.php is not listed.
        Deposer("film.mp4")
        Deposer("notes.txt")
        ' A pending file is named with the sending account in parentheses before the file name.
        File.WriteAllText(Path.Combine(utilisateurs, "alice/driveattfile/(bob) son.mp3"), "son")
        DansLeDrive(Sub()
                        Assert.Equal({"film.mp4", "notes.plm"}, Liste().OrderBy(Function(x) x).ToArray())
                        Assert.Equal("Drive: alice", Executer(Function() F().Text))
                        ' The tab title shows the number of pending files.
                        Assert.Equal("Fichier en attente (1)", Executer(Function() F().TabPage3.Text))
                        Assert.Equal({"(bob) son.mp3"}, Executer(Function() F().ListBox4.Items.Cast(Of String).ToArray()))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Le_drive_ne_s_ouvre_pas_quand_le_serveur_est_indisponible()
        ' The previous status is read so it can be written back exactly as found.
        Dim etat = Path.Combine(serveur, "arbre/player/server temps.txt")
        Dim avant = File.ReadAllText(etat)
        File.WriteAllText(etat, "1")
        Connecter("alice")
        Try
            Choisir(Function() Fenetres.Form1.DriveToolStripMenuItem, "Le serveur de Lecteur média est indisponible")
            ' No form named Drive exists among the open forms after the refusal.
            Assert.False(Executer(Function() Application.OpenForms.Cast(Of Form).Any(Function(x) x.Name = "Drive")))
        Finally
            File.WriteAllText(etat, avant)
            Deconnecter("alice")
        End Try
    End Sub

    ' Sans le dossier du drive sur le serveur, la liste reste vide et se relit chaque seconde (Timer2).
    <Fact>
    Public Sub Le_drive_relit_la_liste_quand_le_serveur_revient()
        Deposer("film.mp4")
        ' Renaming the drive folder makes it missing on the server while the drive opens.
        Directory.Move(dirve, dirve & ".cache")
        Try
            DansLeDrive(Sub()
                            Assert.Empty(Liste())
                            ' The folder is put back while the drive is open, and the list must
                            ' pick up the file within 5 seconds without a click.
                            Directory.Move(dirve & ".cache", dirve)
                            Assert.True(Attendre(Function() F().ListBox1.Items.Contains("film.mp4"), 5))
                        End Sub)
        Finally
            ' The Finally block moves the folder back only if the action did not already do so.
            If Directory.Exists(dirve & ".cache") Then Directory.Move(dirve & ".cache", dirve)
        End Try
        ' sans le dossier des fichiers en attente, le drive s'ouvre sur ses fichiers
        Dim attente = Path.Combine(utilisateurs, "alice/driveattfile")
        ' The pending-files folder is hidden the same way, to check that the drive still opens
        ' without it.
        Directory.Move(attente, attente & ".cache")
        Try
            DansLeDrive(Sub()
                            Assert.Equal({"film.mp4"}, Liste())
                            ' With no pending folder the tab reports zero pending files.
                            Assert.Equal("Fichier en attente (0)", Executer(Function() F().TabPage3.Text))
                        End Sub)
        Finally
            Directory.Move(attente & ".cache", attente)
        End Try
    End Sub

    ' Le fichier choisi passe par Drive4, le fichier glissé sur la liste par drive6.
    <Fact>
    Public Sub L_envoi_met_le_fichier_choisi_ou_glisse_dans_le_drive()
        Dim un = Path.Combine(local, "un.mp3")
        Dim deux = Path.Combine(local, "deux.mp4")
        Dim diese = Path.Combine(local, "a#b.mp3")
        For Each fichier As String In {un, deux, diese}
            File.WriteAllText(fichier, Path.GetFileName(fichier))
        Next
        DansLeDrive(Sub()
                        RepondreFichier(un)
                        ' The file picker is answered ahead of time; choosing a file sends it
                        ' through Drive4, which must close afterwards.
                        Choisir(Function() F().EnvoyerUnFichierToolStripMenuItem1, "Le fichier: un.mp3 a bien été envoyer sur votre drive")
                        Assert.True(Attendre(Function() Not Fenetres.Drive4.Visible AndAlso F().ListBox1.Items.Contains("un.mp3")))
                        Assert.Equal("un.mp3", File.ReadAllText(Path.Combine(dirve, "un.mp3")))

                        ' The drop carries deux.mp4 built by Depot; it is launched rather than
                        ' executed because it goes on to show a message box.
                        Lancer(Sub() Lever(F().ListBox1, "OnDragDrop", Depot(deux)))
                        Assert.True(Attendre(Function() DernierMessage() = "Le fichier: deux.mp4 a bien été envoyer sur votre drive"), String.Join(" | ", Messages))
                        Assert.True(Attendre(Function() Not Fenetres.drive6.Visible AndAlso F().ListBox1.Items.Contains("deux.mp4")))
                        Assert.Equal("deux.mp4", File.ReadAllText(Path.Combine(dirve, "deux.mp4")))

                        RepondreFichier(diese)
                        ' A name containing # is refused with this message and nothing is written
                        ' on the server.
                        Choisir(Function() F().EnvoyerUnFichierToolStripMenuItem1, "Le caractère: # est interdit")
                        Assert.False(File.Exists(Path.Combine(dirve, "a#b.mp3")))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Creer_un_dossier_l_ajoute_au_drive_avec_son_index()
        DansLeDrive(Sub()
                        ' The create-folder window, drive7, is opened without waiting on the
                        ' click.
                        Lancer(Sub() F().CréerUnDosierToolStripMenuItem.PerformClick())
                        Assert.True(Attendre(Function() Fenetres.drive7.Visible))
                        Lancer(Sub() Fenetres.drive7.Button1.PerformClick())
                        ' Confirming an empty name shows a message and drive7 stays open, so the
                        ' name can be typed in the same window.
                        Assert.True(Attendre(Function() DernierMessage() = "Merci d'entrer le nom du dossier"))
                        Executer(Sub() Fenetres.drive7.TextBox1.Text = "Photos")
                        Lancer(Sub() Fenetres.drive7.Button1.PerformClick())
                        Assert.True(Attendre(Function() DernierMessage() = "Le dossier: Photos a bien été créer"), String.Join(" | ", Messages))
                        Assert.True(Attendre(Function() Not Fenetres.drive7.Visible))
                        ' A new folder gets its own index.php on the server.
                        Assert.True(File.Exists(Path.Combine(dirve, "Photos/index.php")))
                        Assert.Equal({"Photos"}, Liste())
                    End Sub)
    End Sub

    ' Le dossier s'ouvre d'un double clic; « / » ramène le fichier dans Mes fichier, l'image remonte.
    <Fact>
    Public Sub Deplacer_met_le_fichier_dans_le_dossier_choisi_et_l_en_ressort()
        Deposer("film.mp4")
        Deposer("Photos/index.php")
        DansLeDrive(Sub()
                        Executer(Sub() F().ListBox1.SelectedItem = "film.mp4")
                        ' The destination prompt is answered ahead of time with the folder name.
                        RepondreTexte("Photos")
                        Choisir(Function() F().DéplacerVersToolStripMenuItem, "Le fichier: film.mp4 a bien été déplacer vers: Photos")
                        Assert.True(File.Exists(Path.Combine(dirve, "Photos/film.mp4")))
                        ' The moved file leaves the root list, which keeps only the folder.
                        Assert.Equal({"Photos"}, Liste())

                        Executer(Sub() F().ListBox1.SelectedItem = "Photos")
                        DoubleCliquer()
                        Assert.Equal({"film.mp4"}, Liste())
                        ' The window title shows the account and the open folder path.
                        Assert.Equal("Drive: alice /Photos", Executer(Function() F().Text))
                        ' Answering / moves the file back to the root of the drive.
                        RepondreTexte("/")
                        Choisir(Function() F().DéplacerVersToolStripMenuItem, "Le fichier: film.mp4 a bien été déplacer vers: /")
                        Assert.True(File.Exists(Path.Combine(dirve, "film.mp4")))
                        ' The folder view is re-read and is now empty.
                        Assert.Empty(Liste())
                        ' Clicking PictureBox1 goes back to the root, where both the file and the
                        ' folder appear.
                        Cliquer(Executer(Function() F().PictureBox1))
                        Assert.Equal({"film.mp4", "Photos"}, Liste().OrderBy(Function(x) x).ToArray())

                        ' un dossier dans un dossier s'ouvre depuis le dossier ouvert
                        Deposer("Photos/Vacances/plage.mp4")
                        Executer(Sub() F().ListBox1.SelectedItem = "Photos")
                        DoubleCliquer()
                        Executer(Sub() F().ListBox1.SelectedItem = "Vacances")
                        DoubleCliquer()
                        Assert.Equal({"plage.mp4"}, Liste())
                        ' Each opened level is added to the path in the title.
                        Assert.Equal("Drive: alice /Photos/Vacances", Executer(Function() F().Text))
                    End Sub)
    End Sub

    ' Un .txt du serveur est montré en .plm et renommé en .txt.
    <Fact>
    Public Sub Renommer_change_le_nom_du_fichier_sur_le_serveur()
        Deposer("notes.txt")
        DansLeDrive(Sub()
                        Executer(Sub() F().ListBox1.SelectedItem = "notes.plm")
                        ' The new name is given with .plm and stored on the server as .txt.
                        RepondreTexte("journal.plm")
                        Choisir(Function() F().RenomerLeFichierToolStripMenuItem, "Le fichier: notes.plm a bien été renomer en: journal.plm")
                        ' Only index.php and the renamed file remain in the folder; the old name
                        ' is gone.
                        Assert.Equal({"index.php", "journal.txt"}, Directory.GetFiles(dirve).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToArray())
                        Assert.Equal({"journal.plm"}, Liste())

                        ' le fichier a disparu du serveur entre-temps
                        File.Delete(Path.Combine(dirve, "journal.txt"))
                        RepondreTexte("autre.plm")
                        Choisir(Function() F().RenomerLeFichierToolStripMenuItem, "Une erreur est survenue merci de ressayer plus tard")
                        ' After the failure the list is read again and comes back empty.
                        Assert.True(Attendre(Function() F().ListBox1.Items.Count = 0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Telecharger_enregistre_le_fichier_choisi_dans_le_dossier()
        DansLeDrive(Sub()
                        ' drive vide: rien de choisi
                        Choisir(Function() F().TéléchargerLeFichierSelectionnerToolStripMenuItem1, "Merci de sélectionner un fichier")

                        Deposer("film.mp4", "images")
                        ' The refresh lists the new file and selects it, as the next assertion
                        ' shows.
                        Executer(Sub() F().ActualiserToolStripMenuItem.PerformClick())
                        Assert.Equal("film.mp4", Executer(Function() F().ListBox1.SelectedItem))
                        ' The folder picker is answered ahead of time with the local folder.
                        RepondreFichier(local)
                        Choisir(Function() F().TéléchargerLeFichierSelectionnerToolStripMenuItem1, "Le fichier: film.mp4 a bien été télécharger dans: " & local)
                        ' The download window, Drive3, closes once the file is written.
                        Assert.True(Attendre(Function() Not Fenetres.Drive3.Visible))
                        ' The downloaded copy keeps the server content.
                        Assert.Equal("images", File.ReadAllText(Path.Combine(local, "film.mp4")))
                    End Sub)
    End Sub

    ' Les articles du menu suivent le choix: un dossier ne se lit pas; le fichier d'un dossier se lit à son adresse.
    <Fact>
    Public Sub Lire_joue_le_fichier_dans_le_lecteur_et_ferme_le_drive()
        Deposer("Photos/film.mp4")
        DansLeDrive(Sub()
                        Executer(Sub() F().ListBox1.SelectedItem = "Photos")
                        ' When a folder is selected the read item is hidden and the delete-folder
                        ' item is shown.
                        Assert.False(Executer(Function() F().LireLeFichierSelectionnerToolStripMenuItem1.Available))
                        Assert.True(Executer(Function() F().SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Available))
                        DoubleCliquer()
                        ' Opening a folder selects its first file, which makes the read item
                        ' available again.
                        Assert.Equal("film.mp4", Executer(Function() F().ListBox1.SelectedItem))
                        Assert.True(Executer(Function() F().LireLeFichierSelectionnerToolStripMenuItem1.Available))

                        Executer(Sub() F().LireLeFichierSelectionnerToolStripMenuItem1.PerformClick())
                        ' Reading closes the drive window.
                        Assert.False(Executer(Function() F().Visible))
                        ' Form1's player gets the file's web address on the local server,
                        ' including the folder path.
                        Assert.Equal("http://127.0.0.1/Utilisateur/alice/Dirve/Photos/film.mp4", Executer(Function() Fenetres.Form1.AxWindowsMediaPlayer1.URL))
                        ' Playback is stopped so it does not run on into later tests.
                        Executer(Sub() Fenetres.Form1.stop1())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Le_QR_code_montre_le_lien_du_fichier_l_enregistre_et_copie_le_lien()
        Deposer("film.mp4")
        DansLeDrive(Sub()
                        Lancer(Sub() F().CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.PerformClick())
                        Assert.True(Attendre(Function() Fenetres.Form135.Visible))
                        Dim lien = "http://127.0.0.1/Utilisateur/alice/Dirve/film.mp4"
                        ' The QR window shows the file's web address on the local server.
                        Assert.Equal(lien, Executer(Function() Fenetres.Form135.TextBox1.Text))
                        Dim largeur = Executer(Function() Fenetres.Form135.PictureBox1.Image.Width)
                        Dim image = Path.Combine(local, "qr.png")
                        RepondreFichier(image)
                        Lancer(Sub() Fenetres.Form135.EnregsiterLimageSousToolStripMenuItem.PerformClick())
                        Assert.True(Attendre(Function() File.Exists(image)))
                        ' The saved PNG must have the same width as the image shown, and Using
                        ' releases the file once it is checked.
                        Using enregistree = Drawing.Image.FromFile(image)
                            Assert.Equal(largeur, enregistree.Width)
                        End Using
                        Executer(Sub() Fenetres.Form135.Button1.PerformClick())
                        Assert.False(Executer(Function() Fenetres.Form135.Visible))
                        ' Button1 closes the window and puts the link on the clipboard.
                        Assert.Equal(lien, Executer(Function() Clipboard.GetText()))
                        ' A balloon tip on Form1's tray icon confirms the copy.
                        Assert.Equal("Le lient vert: film.mp4 a été copier", Executer(Function() Fenetres.Form1.NotifyIcon1.BalloonTipText))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Partager_envoie_le_fichier_a_bob_et_le_previent_par_mail()
        Deposer("film.mp4", "images")
        Dim courrier = Path.Combine(serveur, "courrier")
        ' Mail files already in the folder are noted, so the one new mail can be found afterwards.
        Dim reçus = Directory.GetFiles(courrier)
        DansLeDrive(Sub()
                        Lancer(Sub() F().PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.PerformClick())
                        Assert.True(Attendre(Function() Fenetres.Drive2.Visible))
                        ' The user list shows only bob, not alice, the sender.
                        Assert.Equal({"bob"}, Executer(Function() Fenetres.Drive2.ComboBox1.Items.Cast(Of String).ToArray()))
                        Lancer(Sub() Fenetres.Drive2.Button1.PerformClick())
                        ' Confirming with no user chosen shows this message.
                        Assert.True(Attendre(Function() DernierMessage() = "Merci de sélectionner un utilisateur"))

                        Executer(Sub() Fenetres.Drive2.ComboBox1.SelectedItem = "bob")
                        Lancer(Sub() Fenetres.Drive2.Button1.PerformClick())
                        Assert.True(Attendre(Function() DernierMessage() = "Le fichier film.mp4 a bien été transférer a: bob", 30), String.Join(" | ", Messages))
                        ' Both the choice window and the transfer window must close.
                        Assert.True(Attendre(Function() Not Fenetres.Drive2.Visible And Not Fenetres.Drive5.Visible))
                        ' The copy lands in bob's pending folder, prefixed with the sender's name.
                        Assert.Equal("images", File.ReadAllText(Path.Combine(utilisateurs, "bob/driveattfile/(alice) film.mp4")))
                        ' The sender keeps the file in her own drive.
                        Assert.True(File.Exists(Path.Combine(dirve, "film.mp4")))
                        ' Single fails unless exactly one new mail was written.
                        Dim mail = File.ReadAllText(Directory.GetFiles(courrier).Except(reçus).Single())
                        Assert.Contains("X-Pour: bob@example.test", mail)
                        ' The body is what follows the first blank line after the headers; it is
                        ' decoded from Base64 as UTF-8 text. Limiting Split to 2 keeps any later
                        ' blank lines inside the body.
                        Dim corps = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)(1)))
                        Assert.StartsWith("L’utilisateur: alice vous a partager le fichier: film.mp4", corps)
                    End Sub)
    End Sub

    ' bob, connecté, a reçu deux fichiers d'alice (comme Drive5 les dépose): il en accepte un et refuse l'autre.
    <Fact>
    Public Sub Le_fichier_recu_est_accepte_dans_le_drive_ou_refuse()
        Dim attente = Path.Combine(utilisateurs, "bob/driveattfile")
        File.WriteAllText(Path.Combine(attente, "(alice) film.mp4"), "images")
        File.WriteAllText(Path.Combine(attente, "(alice) notes.txt"), "mots")
        DansLeDrive(Sub()
                        ' The tab counts both files waiting for bob.
                        Assert.Equal("Fichier en attente (2)", Executer(Function() F().TabPage3.Text))
                        ' sans fichier choisi, le menu ne s'ouvre pas
                        Executer(Sub() F().ContextMenuStrip2.Show(F().ListBox4, 0, 0))
                        Assert.False(Executer(Function() F().ContextMenuStrip2.Visible))
                        Executer(Sub() F().ListBox4.SelectedItem = "(alice) film.mp4")
                        ' Accepting moves the file into bob's drive and shows its message before
                        ' the click returns, so the message is read without waiting.
                        Executer(Sub() F().AccpterToolStripMenuItem.PerformClick())
                        Assert.Equal("Le fichier: (alice) film.mp4 a bien été ajouter a votre drive", DernierMessage())
                        Assert.Equal("images", File.ReadAllText(Path.Combine(utilisateurs, "bob/Dirve/(alice) film.mp4")))
                        Assert.Equal({"(alice) film.mp4"}, Liste())

                        ' In the pending list too, the .txt file is shown as .plm.
                        Executer(Sub() F().ListBox4.SelectedItem = "(alice) notes.plm")
                        Executer(Sub() F().RefuserToolStripMenuItem.PerformClick())
                        Assert.Equal("Le fichier: (alice) notes.plm a bien été refuser", DernierMessage())
                        ' Refusing deletes the pending file, leaving the folder empty.
                        Assert.Empty(Directory.GetFiles(attente))
                        Assert.Equal("Fichier en attente (0)", Executer(Function() F().TabPage3.Text))
                    End Sub, "bob")
    End Sub

    <Fact>
    Public Sub Supprimer_enleve_le_fichier_choisi_apres_confirmation()
        Deposer("film.mp4")
        Deposer("notes.txt")
        DansLeDrive(Sub()
                        Executer(Sub() F().ListBox1.SelectedItem = "film.mp4")
                        ' No answer is prepared for the confirmation, so the deletion is declined
                        ' and the file stays.
                        Choisir(Function() F().SupprimerLeFichierSelectionnerToolStripMenuItem1, "Le fichier: film.mp4 n'a pas été supprimer")
                        Assert.True(File.Exists(Path.Combine(dirve, "film.mp4")))

                        Executer(Sub() F().ListBox1.SelectedItem = "film.mp4")
                        ' Yes is prepared before the click and answers the confirmation it opens.
                        Repondre(DialogResult.Yes)
                        Choisir(Function() F().SupprimerLeFichierSelectionnerToolStripMenuItem1, "Le fichier: film.mp4 a bien été supprimer")
                        Assert.False(File.Exists(Path.Combine(dirve, "film.mp4")))

                        ' un .plm est le .txt du serveur
                        Executer(Sub() F().ListBox1.SelectedItem = "notes.plm")
                        Repondre(DialogResult.Yes)
                        Choisir(Function() F().SupprimerLeFichierSelectionnerToolStripMenuItem1, "Le fichier: notes.plm a bien été supprimer")
                        ' Deleting a .plm entry removes the matching .txt file on the server.
                        Assert.False(File.Exists(Path.Combine(dirve, "notes.txt")))
                        Assert.True(Attendre(Function() F().ListBox1.Items.Count = 0))

                        ' le .plm d'un dossier est celui du dossier, pas celui de même nom à la racine
                        Deposer("notes.txt")
                        Deposer("Photos/notes.txt")
                        Executer(Sub() F().ActualiserToolStripMenuItem.PerformClick())
                        Executer(Sub() F().ListBox1.SelectedItem = "Photos")
                        DoubleCliquer()
                        Executer(Sub() F().ListBox1.SelectedItem = "notes.plm")
                        Repondre(DialogResult.Yes)
                        ' The previous message had the same text, so it is dropped; otherwise
                        ' Choisir would return before this deletion happened.
                        OublierMessages()
                        Choisir(Function() F().SupprimerLeFichierSelectionnerToolStripMenuItem1, "Le fichier: notes.plm a bien été supprimer")
                        Assert.False(File.Exists(Path.Combine(dirve, "Photos/notes.txt")))
                        ' Only the copy in the open folder is deleted; the one at the root stays.
                        Assert.True(File.Exists(Path.Combine(dirve, "notes.txt")))

                        ' le fichier n'est plus sur le serveur: l'échec est dit
                        Deposer("Photos/film.mp4")
                        Executer(Sub() F().ActualiserToolStripMenuItem.PerformClick())
                        Executer(Sub() F().ListBox1.SelectedItem = "film.mp4")
                        ' The file is selected and then removed on the server, so the confirmed
                        ' deletion fails.
                        File.Delete(Path.Combine(dirve, "Photos/film.mp4"))
                        Repondre(DialogResult.Yes)
                        Choisir(Function() F().SupprimerLeFichierSelectionnerToolStripMenuItem1, "Une erreur est survenue merci de ressayer plus tard")
                    End Sub)
    End Sub

    <Fact>
    Public Sub Supprimer_un_dossier_enleve_aussi_son_contenu()
        Deposer("Photos/index.php")
        Deposer("Photos/film.mp4")
        Deposer("Photos/notes.txt")
        DansLeDrive(Sub()
                        Executer(Sub() F().ListBox1.SelectedItem = "Photos")
                        Repondre(DialogResult.Yes)
                        ' One confirmation deletes the folder and all of its files.
                        Choisir(Function() F().SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem, "Le dossier: Photos est sont contenue ont bien été supprimer")
                        Assert.False(Directory.Exists(Path.Combine(dirve, "Photos")))
                        ' The list is refreshed and ends up empty.
                        Assert.True(Attendre(Function() F().ListBox1.Items.Count = 0))
                    End Sub)
    End Sub
End Class
