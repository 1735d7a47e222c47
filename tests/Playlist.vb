Imports System.IO.Compression

''' <summary>
''' Le lecteur de playlist (Form12), ouvert depuis Form1 (Fichier > Lancer > playlist), ses fenêtres
''' (créer, modifier, exporter, importer, supprimer une playlist, options, aller à, information) et
''' le store des playlists sur les serveurs locaux.
''' </summary>
Public Class Playlist
    Implements IDisposable

    ' Trois mp3 (le remplaçant du lecteur ne décode rien: des octets suffisent).
    Private ReadOnly musiques As String = Path.Combine(Path.GetTempPath(), "musiques playlist")

    ''' <summary>
    ''' Runs before each test: it writes three small files named une, deux and trois whose text is
    ''' their own name, opens Form12 from Form1's menu, and clears the log so each test starts with
    ''' no messages.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
        Directory.CreateDirectory(musiques)
        For Each nom In {"une", "deux", "trois"}
            File.WriteAllText(musiques & "/" & nom & ".mp3", nom)
        Next
        Executer(Sub() Fenetres.Form1.LançerPlaylistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form12.Visible))
        OublierMessages()
    End Sub

    ''' <summary>Revient au lecteur comme l'utilisateur (Quitter la playlist) et retire les playlists des tests.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' une fenêtre restée ouverte par un test qui échoue (store, mise en ligne…)
        Executer(Sub()
                     ' Modal forms are closed in the reverse order of OpenForms, so a dialog
                     ' opened later closes before its owner. ToList copies the set first because
                     ' closing changes OpenForms.
                     For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).Reverse().ToList()
                         f.Close()
                     Next
                 End Sub)
        ' sous Mono, ShowDialog finit un peu après Close: le test suivant pourra rouvrir la fenêtre
        Assert.True(Attendre(Function() Not Application.OpenForms.Cast(Of Form).Any(Function(x) x.Modal)))
        ' connecté is set only by tests that logged in, so other tests skip the logout.
        If connecté IsNot Nothing Then Deconnecter(connecté)
        ' le compte inscrit par la mise en ligne quitte le serveur, où d'autres tests comptent les comptes
        If Directory.Exists(arbre & "Utilisateur/hugo") Then Directory.Delete(arbre & "Utilisateur/hugo", True)
        ' Leaving the playlist happens only after every modal window is closed.
        Executer(Sub() Fenetres.Form12.QuitterLaPlaylistToolStripMenuItem.PerformClick())
        ' les playlists locales et celles du store (catégories et dossiers des comptes)
        Dim dossiers = Directory.GetDirectories(variable.dosplaylist).ToList()
        ' Only the playlists inside each store category are deleted, never the categories, so
        ' "autre" is still there for the upload test.
        dossiers.AddRange(Directory.GetDirectories(arbre & "playlist").SelectMany(Function(c) Directory.GetDirectories(c)))
        ' AllDirectories finds every folder named "playlist" at any depth under Utilisateur. Each
        ' child of such a folder, one per published playlist, is deleted.
        dossiers.AddRange(Directory.GetDirectories(arbre & "Utilisateur", "playlist", SearchOption.AllDirectories).SelectMany(Function(c) Directory.GetDirectories(c)))
        For Each dossier In dossiers
            Directory.Delete(dossier, True)
        Next
    End Sub

    ''' <summary>
    ''' Ouvre le dossier des trois mp3 (Fichier > Ouvrir un dossier) et attend qu'il soit chargé: chaque
    ''' musique ouverte entre dans l'historique de Form1 (la liste de Form12 peut déjà venir d'un autre test).
    ''' </summary>
    Private Sub OuvrirLeDossier()
        ' Form1's list may hold items from other tests, so the wait is on three more items, not on
        ' a fixed count.
        Dim avant = Executer(Function() Fenetres.Form1.ListBox1.Items.Count)
        RepondreFichier(musiques)
        Lancer(Sub() Fenetres.Form12.OuvrirUnDosierToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form1.ListBox1.Items.Count = avant + 3))
    End Sub

    Private Function Titre() As String
        Return Executer(Function() Fenetres.Form12.Text)
    End Function

    ''' <summary>Une playlist locale: dosplaylist\nom avec les mp3 donnés.</summary>
    Private Sub CreerPlaylist(nom As String, ParamArray mp3 As String())
        ' dosplaylist is used as a prefix. Each mp3 holds its own name as text, and no names give
        ' an empty folder. For example, ("soirée", "une", "deux") gives soirée/une.mp3 and
        ' soirée/deux.mp3.
        Directory.CreateDirectory(variable.dosplaylist & nom)
        For Each m In mp3
            File.WriteAllText(variable.dosplaylist & nom & "/" & m & ".mp3", m)
        Next
    End Sub

    <Fact>
    Public Sub Ouvrir_un_dossier_puis_musique_suivante_et_precedente()
        OuvrirLeDossier()
        ' mp3s is read back from Form12, so its indexes 0 to 2 give the expected play order.
        Dim mp3s = Executer(Function() Fenetres.Form12.mp3s)
        Assert.Equal(mp3s(0), Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.URL))
        Assert.True(Attendre(Function() Fenetres.Form12.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying))
        ' PictureBox8 moves to the next track, here from index 0 to index 1.
        Cliquer(Executer(Function() Fenetres.Form12.PictureBox8))
        Assert.Equal(mp3s(1), Executer(Function() Fenetres.Form12.TextBox2.Text))
        Assert.Equal(1, Executer(Function() Fenetres.Form12.ListBox1.SelectedIndex))
        Assert.Equal("Playlist: " & Path.GetFileNameWithoutExtension(mp3s(1)), Titre())
        ' avant la première musique, on revient à la dernière
        Cliquer(Executer(Function() Fenetres.Form12.PictureBox7))
        Cliquer(Executer(Function() Fenetres.Form12.PictureBox7))
        Assert.Equal(mp3s(2), Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.URL))
        Assert.Equal(2, Executer(Function() Fenetres.Form12.ListBox1.SelectedIndex))
        ' après la dernière, la première
        Cliquer(Executer(Function() Fenetres.Form12.PictureBox8))
        ' From index 2, one next click wraps back to 0.
        Assert.Equal(mp3s(0), Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.URL))
    End Sub

    <Fact>
    Public Sub Ouvrir_une_playlist_ecrit_l_historique()
        CreerPlaylist("soirée", "une", "deux")
        ' un dossier sans mp3 n'est pas une playlist à lire
        CreerPlaylist("sans musique")
        ' nom.txt makes the folder non-empty while it still holds no mp3.
        File.WriteAllText(variable.dosplaylist & "sans musique/nom.txt", "sans musique")
        Lancer(Sub() Fenetres.Form12.OuvrirUnePlaylistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.ouvrirplaylist.Visible))
        ' The empty playlist produces a message, so it is chosen through Lancer. The real playlist
        ' is then chosen directly.
        Lancer(Sub() Fenetres.ouvrirplaylist.ComboBox1.SelectedItem = "sans musique")
        Assert.True(Attendre(Function() DernierMessage() = "Aucune musique trouvez dans: sans musique"))
        Executer(Sub() Fenetres.ouvrirplaylist.ComboBox1.SelectedItem = "soirée")
        Assert.True(Attendre(Function() Not Fenetres.ouvrirplaylist.Visible))
        ' Form12's list must hold exactly the two mp3 of soirée.
        Assert.Equal(2, Executer(Function() Fenetres.Form12.ListBox1.Items.Count))
        Assert.StartsWith(variable.dosplaylist & "soirée", Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.URL))
        ' l'historique garde toute la liste de Form1, dont les deux musiques ouvertes
        Dim historique = File.ReadAllLines(variable.historique)
        ' The history file has one line per item in Form1's list, which holds more than the two
        ' tracks just opened.
        Assert.Equal(Executer(Function() Fenetres.Form1.ListBox1.Items.Count), historique.Length)
        ' Each history line starts with the file name followed by " : ".
        Assert.Contains(historique, Function(l) l.StartsWith("deux.mp3 : "))
    End Sub

    <Fact>
    Public Sub Sans_playlist_ouvrir_ou_ajouter_la_musique_le_dit()
        ' No playlist exists at this point, because Dispose deleted every playlist folder after
        ' the previous test.
        Lancer(Sub() Fenetres.Form12.OuvrirUnePlaylistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Aucune playlist trouvez"))
        OublierMessages()
        ' A folder is opened so a track is playing. Adding it must still report that no playlist
        ' exists.
        OuvrirLeDossier()
        Lancer(Sub() Fenetres.Form12.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Aucune playlist trouvez"))
        ' ajoutermusique must not open when there is no playlist to choose.
        Assert.False(Executer(Function() Fenetres.ajoutermusique.Visible))
    End Sub

    <Fact>
    Public Sub Ajouter_la_musique_en_cours_a_une_playlist()
        CreerPlaylist("favoris", "deux")
        OuvrirLeDossier()
        ' The file name of the track now playing. The test expects a file of that name inside
        ' favoris.
        Dim enCours = Executer(Function() Path.GetFileName(Fenetres.Form12.TextBox2.Text))
        Lancer(Sub() Fenetres.Form12.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.ajoutermusique.Visible))
        Executer(Sub() Fenetres.ajoutermusique.ComboBox1.SelectedItem = "favoris")
        Assert.True(Attendre(Function() Not Fenetres.ajoutermusique.Visible))
        Assert.True(File.Exists(variable.dosplaylist & "favoris/" & enCours))
        Assert.Equal("La musique: " & enCours & " a bien été ajouter a la playlist: favoris", DernierMessage())
    End Sub

    <Fact>
    Public Sub Creer_une_playlist()
        Lancer(Sub() Fenetres.Form12.CréerToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.addplaylist.Visible))
        ' The chooser answer is set before Button1, the click that asks for the music.
        RepondreFichier(musiques & "/une.mp3")
        Executer(Sub() Fenetres.addplaylist.Button1.PerformClick())
        Executer(Sub() Fenetres.addplaylist.TextBox1.Text = "route")
        Executer(Sub() Fenetres.addplaylist.Button2.PerformClick())
        Assert.False(Executer(Function() Fenetres.addplaylist.Visible))
        ' The new folder must hold only the chosen mp3.
        Assert.Equal({"une.mp3"}, Directory.GetFiles(variable.dosplaylist & "route").Select(Function(f) Path.GetFileName(f)))
        Assert.Equal("La playlist: route a bien été créer", DernierMessage())
    End Sub

    <Fact>
    Public Sub Creer_refuse_un_nom_pris_ou_invalide_et_une_playlist_vide()
        CreerPlaylist("route", "une")
        Lancer(Sub() Fenetres.Form12.CréerToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.addplaylist.Visible))
        ' Each of the four names yields exactly one message. "route" is taken, the next two are
        ' invalid names, and "vide" is free but no music was chosen.
        For Each nom In {"route", "..", "a/b", "vide"}
            Executer(Sub() Fenetres.addplaylist.TextBox1.Text = nom)
            Executer(Sub() Fenetres.addplaylist.Button2.PerformClick())
        Next
        Assert.Equal({"La playlist: route existe déjà", "Le nom de la playlist n'est pas valide",
                      "Le nom de la playlist n'est pas valide", "Aucune musique sélectionnez"}, Messages)
        ' The refused "vide" playlist must leave no folder behind.
        Assert.False(Directory.Exists(variable.dosplaylist & "vide"))
        Executer(Sub() Fenetres.addplaylist.Close())
    End Sub

    <Fact>
    Public Sub Modifier_une_playlist()
        CreerPlaylist("route", "une")
        Lancer(Sub() Fenetres.Form12.ModifierToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form183.Visible))
        ' Selecting route loads its files into ListBox1. The chooser answer for the add button is
        ' set next.
        Executer(Sub() Fenetres.Form183.ComboBox1.SelectedItem = "route")
        RepondreFichier(musiques & "/deux.mp3")
        Executer(Sub() Fenetres.Form183.Button1.PerformClick())
        Assert.True(File.Exists(variable.dosplaylist & "route/deux.mp3"))
        ' Yes is queued before Button2, which asks to confirm the removal.
        Repondre(DialogResult.Yes)
        Executer(Sub() Fenetres.Form183.ListBox1.SelectedItem = "une.mp3")
        Executer(Sub() Fenetres.Form183.Button2.PerformClick())
        Assert.False(File.Exists(variable.dosplaylist & "route/une.mp3"))
        ' The list shows only the file that remains.
        Assert.Equal({"deux.mp3"}, Executer(Function() Fenetres.Form183.ListBox1.Items.Cast(Of String).ToArray()))
        Executer(Sub() Fenetres.Form183.Close())
    End Sub

    <Fact>
    Public Sub Exporter_puis_importer_une_playlist()
        CreerPlaylist("route", "une", "deux")
        ' The zip goes to the temp folder. Its path is the answer for the save dialog that the
        ' export opens.
        Dim zip = Path.Combine(Path.GetTempPath(), "route export.zip")
        RepondreFichier(zip)
        Lancer(Sub() Fenetres.Form12.ExporterUnePlaylistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.exportplaylist.Visible))
        Executer(Sub() Fenetres.exportplaylist.ComboBox1.SelectedItem = "route")
        Assert.True(Attendre(Function() Not Fenetres.exportplaylist.Visible))
        Using archive = ZipFile.OpenRead(zip)
            ' The archive adds nom.txt to the two mp3, even though the local folder holds only the
            ' mp3. Names are sorted, so entry order is not checked.
            Assert.Equal({"deux.mp3", "nom.txt", "une.mp3"}, archive.Entries.Select(Function(e) e.Name).OrderBy(Function(n) n))
        End Using
        ' une playlist du même nom existe: l'importation est refusée
        RepondreFichier(zip)
        ' Importing while "route" exists must be refused with a message and create nothing.
        Executer(Sub() Fenetres.Form12.ImporterUnePlaylistToolStripMenuItem.PerformClick())
        Assert.Equal("La playlist: route existe déjà", DernierMessage())
        ' The local copy is deleted so the second import can succeed.
        Directory.Delete(variable.dosplaylist & "route", True)
        RepondreFichier(zip)
        Executer(Sub() Fenetres.Form12.ImporterUnePlaylistToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "La playlist: route a bien été importer"))
        ' After the import, Form12 must be enabled again, its progress bar hidden and its title
        ' back to "Playlist".
        Assert.True(Executer(Function() Fenetres.Form12.Enabled AndAlso Not Fenetres.Form12.ProgressBar1.Visible))
        Assert.Equal("Playlist", Titre())
        ' The imported folder holds the two mp3 only, without the archive's nom.txt.
        Assert.Equal({"deux.mp3", "une.mp3"}, Directory.GetFiles(variable.dosplaylist & "route").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n))
        File.Delete(zip)
    End Sub

    <Fact>
    Public Sub Supprimer_une_playlist()
        CreerPlaylist("route", "une")
        CreerPlaylist("garde", "deux")
        Lancer(Sub() Fenetres.Form12.SupprimerToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.supprimerplaylist.Visible))
        ' Yes is queued before the selection that triggers the confirmation.
        Repondre(DialogResult.Yes)
        Executer(Sub() Fenetres.supprimerplaylist.ComboBox1.SelectedItem = "route")
        Assert.True(Attendre(Function() Not Fenetres.supprimerplaylist.Visible))
        Assert.False(Directory.Exists(variable.dosplaylist & "route"))
        ' "garde" survives, which shows that only the selected playlist was removed.
        Assert.True(Directory.Exists(variable.dosplaylist & "garde"))
    End Sub

    <Fact>
    Public Sub Aller_a_une_position_et_information_du_media()
        OuvrirLeDossier()
        ' aller à 0 h 10 min
        Lancer(Sub() Fenetres.Form12.AllerÀToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form20.Visible))
        Executer(Sub()
                     ' Hours "0" and minutes "10" give 600 seconds. The range up to 620 leaves
                     ' room for playback to move on before the read.
                     Fenetres.Form20.ComboBox1.SelectedItem = "0"
                     Fenetres.Form20.ComboBox2.SelectedItem = "10"
                     Fenetres.Form20.Button1.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() Not Fenetres.Form20.Visible))
        Assert.InRange(Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition), 600, 620)
        ' information du média
        Lancer(Sub() Fenetres.Form12.InformationDuMédiaToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form69.Visible))
        ' Form69's Label2 shows the current media's name.
        Assert.Equal(Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.currentMedia.name), Executer(Function() Fenetres.Form69.Label2.Text))
        Executer(Sub() Fenetres.Form69.Close())
    End Sub

    <Fact>
    Public Sub Les_options_s_enregistrent_et_s_appliquent()
        ' volume 40, liste cachée; settings3 et le lecteur sont remis comme avant
        Dim avant = File.ReadAllLines(variable.settings3)
        ' The volume is kept so that it can be put back on the player at the end.
        Dim volume = Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.settings.volume)
        Lancer(Sub() Fenetres.Form12.OuvrirLesOptionToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form13.Visible))
        Executer(Sub()
                     ' Volume 40 with CheckBox2 cleared. Button1 saves the options and applies
                     ' them.
                     Fenetres.Form13.NumericUpDown1.Value = 40
                     Fenetres.Form13.CheckBox2.Checked = False
                     Fenetres.Form13.Button1.PerformClick()
                 End Sub)
        ' settings3 holds four lines: the volume, an unchanged line, "0" for the cleared box, and
        ' another unchanged line. For example, {"40", avant(1), "0", avant(3)}.
        Assert.Equal({"40", avant(1), "0", avant(3)}, File.ReadAllLines(variable.settings3))
        Assert.Equal(40, Executer(Function() Fenetres.Form12.AxWindowsMediaPlayer1.settings.volume))
        Assert.False(Executer(Function() Fenetres.Form12.ListBox1.Visible))
        ' The file and the player state are put back by hand after the checks.
        File.WriteAllLines(variable.settings3, avant)
        Executer(Sub()
                     Fenetres.Form12.ListBox1.Show()
                     Fenetres.Form12.AxWindowsMediaPlayer1.settings.volume = volume
                 End Sub)
    End Sub

    ' --- le store, sur les serveurs locaux ---

    Private ReadOnly arbre As String = If(Environment.GetEnvironmentVariable("LECTEUR_SERVEUR"), "/tmp/lecteur-serveur") & "/arbre/"

    ''' <summary>
    ''' Une playlist du store: playlist/catégorie/nom/ (zip, info.txt, info2.txt, musique.txt) et le
    ''' dossier « nom - catégorie - catégorie » de son propriétaire.
    ''' </summary>
    Private Sub PublierSurLeServeur(catégorie As String, nom As String, propriétaire As String)
        ' arbre ends with "/", so plain concatenation works. For example, ("jazz", "nuit", owner)
        ' gives arbre/playlist/jazz/nuit/nuit.zip.
        Dim dossier = arbre & "playlist/" & catégorie & "/" & nom & "/"
        Directory.CreateDirectory(dossier)
        ' The zip holds nom.txt with the name and an entry called nuit.mp3 whatever the name is.
        ' musique.txt below always lists that same file.
        Using archive = ZipFile.Open(dossier & nom & ".zip", ZipArchiveMode.Create)
            Using sw As New StreamWriter(archive.CreateEntry("nom.txt").Open())
                sw.WriteLine(nom)
            End Using
            Using sw As New StreamWriter(archive.CreateEntry("nuit.mp3").Open())
                sw.Write("nuit")
            End Using
        End Using
        ' The first line of info.txt is the owner's account, which the store shows as the
        ' uploader.
        File.WriteAllText(dossier & "info.txt", propriétaire & vbCrLf)
        File.WriteAllText(dossier & "info2.txt", "Mis en ligne le: 1/1/2026" & vbCrLf)
        File.WriteAllText(dossier & "musique.txt", "nuit.mp3" & vbCrLf)
        ' The owner's folder is named "<name> - catégorie - <category>", the same text ListBox8
        ' shows. For example, "matin - catégorie - rap".
        Directory.CreateDirectory(arbre & "Utilisateur/" & propriétaire & "/playlist/" & nom & " - catégorie - " & catégorie)
    End Sub

    ''' <summary>Ouvre le store depuis Form12 (Playlist store) et attend ses listes.</summary>
    Private Sub OuvrirLeStore()
        ' The click may lead to a message box, so it goes through Lancer and the window is
        ' awaited.
        Lancer(Sub() Fenetres.Form12.PlaylistStoreToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.playliststore.Visible), String.Join(" | ", Messages))
        ListesAJour()
    End Sub

    ''' <summary>Attend que les minuteurs du store aient relu toutes les listes.</summary>
    Private Sub ListesAJour()
        ' Polls until none of Timer1 to Timer8 is enabled. Only then are all store lists reread
        ' and safe to check.
        Assert.True(Attendre(Function()
                                 Dim s = Fenetres.playliststore
                                 Return Not {s.Timer1, s.Timer2, s.Timer3, s.Timer4, s.Timer5, s.Timer6, s.Timer7, s.Timer8}.Any(Function(t) t.Enabled)
                             End Function))
    End Sub

    ' le compte connecté par les paramètres, comme l'utilisateur (alice est administratrice); Dispose déconnecte
    Private connecté As String

    ''' <summary>
    ''' The name is recorded so that Dispose logs out even when the test fails.
    ''' </summary>
    Private Sub ConnecterAlice()
        Connecter("alice")
        connecté = "alice"
    End Sub

    <Fact>
    Public Sub Le_store_liste_et_telecharge_une_playlist()
        ' The store holds one playlist in jazz owned by another account. The local side holds
        ' "route".
        PublierSurLeServeur("jazz", "nuit", "bob")
        CreerPlaylist("route", "une")
        OuvrirLeStore()
        Executer(Sub()
                     Dim store = Fenetres.playliststore
                     ' ListBox3 lists the store's playlists and ListBox7 the local ones.
                     Assert.Equal({"nuit"}, store.ListBox3.Items.Cast(Of String))
                     Assert.Equal({"route"}, store.ListBox7.Items.Cast(Of String))
                     ' sans compte: ni « vos playlist en ligne » ni suppression d'administrateur
                     store.TabControl2.SelectedTab = store.TabPage9
                     Assert.True(store.Label7.Visible)
                     store.TabControl2.SelectedTab = store.TabPage7
                     Assert.True(store.Label1.Visible)
                     ' With no account logged in, the admin deletion item must not be available.
                     Assert.False(store.SupprimerLaPlaylistSelectionnezToolStripMenuItem2.Available)
                     store.ListBox3.SelectedItem = "nuit"
                     ' ToolStripMenuItem3 downloads the playlist selected in ListBox3.
                     store.ToolStripMenuItem3.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() DernierMessage() = "La playlist: nuit a bien été télécharger"))
        ' The local copy holds only the mp3, without the archive's nom.txt.
        Assert.Equal({"nuit.mp3"}, Directory.GetFiles(variable.dosplaylist & "nuit").Select(Function(f) Path.GetFileName(f)))
        ' The local list is refreshed to include the download.
        Assert.True(Attendre(Function() Fenetres.playliststore.ListBox7.Items.Contains("nuit")))
        ' une seconde fois: la playlist existe déjà
        Executer(Sub() Fenetres.playliststore.ToolStripMenuItem3.PerformClick())
        Assert.Equal("La playlist: nuit existe déjà", DernierMessage())
        ' sans zip sur le serveur, le téléchargement échoue et rien n'est créé
        File.Delete(arbre & "playlist/jazz/nuit/nuit.zip")
        Directory.Delete(variable.dosplaylist & "nuit", True)
        Executer(Sub() Fenetres.playliststore.ToolStripMenuItem3.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Le téléchargement de la playlist: nuit a échoué"))
        ' After the failed download there is no local folder and the store is enabled again.
        Assert.False(Directory.Exists(variable.dosplaylist & "nuit"))
        Assert.True(Executer(Function() Fenetres.playliststore.Enabled))
        Executer(Sub() Fenetres.playliststore.Close())
    End Sub

    <Fact>
    Public Sub Le_store_ne_s_ouvre_pas_quand_le_serveur_est_indisponible()
        ' Writing "1" to server temps.txt makes the store refuse to open. The original text is put
        ' back in Finally.
        Dim état = arbre & "app/server temps.txt"
        Dim avant = File.ReadAllText(état)
        File.WriteAllText(état, "1")
        Try
            Lancer(Sub() Fenetres.Form12.PlaylistStoreToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le serveur de Lecteur média est indisponible"))
            Assert.False(Executer(Function() Fenetres.playliststore.Visible))
        Finally
            File.WriteAllText(état, avant)
        End Try
    End Sub

    <Fact>
    Public Sub Information_et_signalement_d_une_playlist_du_store()
        PublierSurLeServeur("jazz", "nuit", "bob")
        ' TrimEnd drops the slash, so GetDirectoryName gives the server root. "<root>/arbre/"
        ' gives "<root>/courrier".
        Dim courrier = Path.GetDirectoryName(arbre.TrimEnd("/"c)) & "/courrier"
        ' The mail count before the report. The checks below expect exactly one new file.
        Dim avant = Directory.GetFiles(courrier).Length
        OuvrirLeStore()
        Executer(Sub()
                     Fenetres.playliststore.ListBox3.SelectedItem = "nuit"
                     ' ToolStripMenuItem4 shows a message with the owner and the track list from
                     ' info.txt and musique.txt.
                     Fenetres.playliststore.ToolStripMenuItem4.PerformClick()
                 End Sub)
        Assert.Contains("Mis en ligne par: bob", DernierMessage())
        Assert.Contains("nuit.mp3", DernierMessage())
        Executer(Sub() Fenetres.playliststore.SignalezLaPlaylistSelectionnezToolStripMenuItem2.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "La playlist: nuit a bien été signalez"))
        Assert.Equal(avant + 1, Directory.GetFiles(courrier).Length)
        ' The newest file by write time is taken as the report just sent.
        Assert.Contains("Subject: Playlist signalez", File.ReadAllText(Directory.GetFiles(courrier).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()))
        ' le serveur de courrier ne répond pas comme prévu: l'échec est dit au lieu de réessayer sans fin
        Net.ServicePointManager.ServerCertificateValidationCallback = Function() False
        Try
            OublierMessages()
            Lancer(Sub() Fenetres.playliststore.SignalezLaPlaylistSelectionnezToolStripMenuItem2.PerformClick())
            ' Any message will do. Timer10 must then be stopped, which means no retry loop.
            Assert.True(Attendre(Function() DernierMessage() <> ""))
            Assert.False(Executer(Function() Fenetres.playliststore.Timer10.Enabled))
        Finally
            Net.ServicePointManager.ServerCertificateValidationCallback = Nothing
        End Try
        ' Still one more than before, so the failed send added no mail.
        Assert.Equal(avant + 1, Directory.GetFiles(courrier).Length)
        Executer(Sub() Fenetres.playliststore.Close())
    End Sub

    <Fact>
    Public Sub Mettre_en_ligne_une_playlist()
        CreerPlaylist("route", "une", "deux")
        ' A freshly registered account is logged in and recorded in connecté. Dispose then logs it
        ' out and deletes its folder.
        Inscrire("hugo")
        Connecter("hugo")
        connecté = "hugo"
        OuvrirLeStore()
        Lancer(Sub() Fenetres.playliststore.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form192.Visible))
        ' Choosing the playlist opens Form191, so the choice goes through Lancer.
        Lancer(Sub() Fenetres.Form192.ComboBox1.SelectedItem = "route")
        Assert.True(Attendre(Function() Fenetres.Form191.Visible))
        ' The category list defaults to "autre".
        Assert.Equal("autre", Executer(Function() Fenetres.Form191.ComboBox1.SelectedItem))
        ' sans la catégorie sur le serveur, la mise en ligne le dit au lieu de réessayer sans fin
        Directory.Move(arbre & "playlist/autre", arbre & "playlist/autre.cache")
        Try
            Lancer(Sub() Fenetres.Form191.Button1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "La catégorie: autre n'existe pas sur le serveur.", 30), String.Join(" | ", Messages))
        Finally
            Directory.Move(arbre & "playlist/autre.cache", arbre & "playlist/autre")
        End Try
        ' Second attempt, with the category back on the server.
        Lancer(Sub() Fenetres.Form191.Button1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "La playlist: route a bien été mis en ligne", 30))
        Assert.True(Attendre(Function() Not Fenetres.Form191.Visible AndAlso Not Fenetres.Form192.Visible))
        ' The published folder holds info.txt with the owner, musique.txt with one line per mp3,
        ' info2.txt, and a zip with nom.txt plus the mp3.
        Dim dossier = arbre & "playlist/autre/route/"
        Assert.Equal("hugo", File.ReadAllLines(dossier & "info.txt")(0))
        Assert.Equal({"deux.mp3", "une.mp3"}, File.ReadAllLines(dossier & "musique.txt").OrderBy(Function(n) n))
        Assert.True(File.Exists(dossier & "info2.txt"))
        Using archive = ZipFile.OpenRead(dossier & "route.zip")
            Assert.Equal({"deux.mp3", "nom.txt", "une.mp3"}, archive.Entries.Select(Function(e) e.Name).OrderBy(Function(n) n))
        End Using
        ' la playlist est dans « vos playlist en ligne »
        Assert.True(Attendre(Function() Fenetres.playliststore.ListBox8.Items.Contains("route - catégorie - autre")))
        Executer(Sub() Fenetres.playliststore.Close())
    End Sub

    <Fact>
    Public Sub Supprimer_du_store_sa_playlist_et_en_administrateur()
        ' One playlist owned by each account: the logged-in admin's and another account's.
        PublierSurLeServeur("jazz", "nuit", "bob")
        PublierSurLeServeur("rap", "matin", "alice")
        ConnecterAlice()
        OuvrirLeStore()
        ' The admin's own playlist must first appear in "vos playlist en ligne".
        Assert.True(Attendre(Function() Fenetres.playliststore.ListBox8.Items.Contains("matin - catégorie - rap")))
        ' Yes is queued for the deletion's confirmation box.
        Repondre(DialogResult.Yes)
        Executer(Sub()
                     Fenetres.playliststore.ListBox8.SelectedItem = "matin - catégorie - rap"
                     Fenetres.playliststore.SupprimerLaPlaylisteSelectionnezDuStoreToolStripMenuItem.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() DernierMessage() = "La playlist: matin a bien été supprimer du store"))
        ' Both the store copy and the owner's folder must be gone.
        Assert.False(Directory.Exists(arbre & "playlist/rap/matin"))
        Assert.False(Directory.Exists(arbre & "Utilisateur/alice/playlist/matin - catégorie - rap"))
        ' The lists are allowed to reread before the second deletion, so ListBox3 is current when
        ' it is used.
        ListesAJour()
        ' alice est administratrice: elle supprime la playlist de bob
        Repondre(DialogResult.Yes)
        Executer(Sub()
                     ' Logged in as an administrator, the item that deletes other accounts'
                     ' playlists is available.
                     Assert.True(Fenetres.playliststore.SupprimerLaPlaylistSelectionnezToolStripMenuItem2.Available)
                     Fenetres.playliststore.ListBox3.SelectedItem = "nuit"
                     Fenetres.playliststore.SupprimerLaPlaylistSelectionnezToolStripMenuItem2.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() DernierMessage() = "La playlist: nuit a bien été supprimer du store"))
        ' Deleting as administrator also removes the other account's owner folder.
        Assert.False(Directory.Exists(arbre & "playlist/jazz/nuit"))
        Assert.False(Directory.Exists(arbre & "Utilisateur/bob/playlist/nuit - catégorie - jazz"))
        Executer(Sub() Fenetres.playliststore.Close())
    End Sub
End Class
