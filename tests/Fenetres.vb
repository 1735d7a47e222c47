Imports WMPLib

''' <summary>
''' Les fenêtres de Form1 qui sont entières dès le départ: téléchargement YouTube, cryptage, informations
''' du média, favoris, historique, à propos et nouveautés, accueil, raccourcis, test, diffuser; la
''' réparation au démarrage (Form84) et l'avis de redémarrage (Form152) finissent par End: elles tournent
''' dans leur propre processus (tests/fin).
''' </summary>
Public Class FenetresDeForm1
    Implements IDisposable

    ''' <summary>
    ''' Scratch folder under the system temp directory, shared by every test here: the empty media
    ''' files from Lire, the download target and the data folders built by Finir all live inside it.
    ''' </summary>
    Private Shared ReadOnly dossier As String = Path.Combine(Path.GetTempPath(), "fenetres tests")
    ''' <summary>
    ''' Root of the local web server's file tree, taken from LECTEUR_SERVEUR; files written under it
    ''' become reachable through the server, which is how Video and the drive upload check work.
    ''' </summary>
    Private Shared ReadOnly arbre As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/"

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this runs before every test; Demarrer only
    ''' does work on its first call, and later calls return at once.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
        ' Clearing here means DernierMessage and Messages.Contains inside a test only see boxes
        ' raised during that same test.
        OublierMessages()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test, on the UI thread: stops any media a test left loaded so the next
        ' test starts with an empty player URL; stop1 is skipped when nothing is loaded.
        Executer(Sub() If F.AxWindowsMediaPlayer1.URL <> "" Then F.stop1())
    End Sub

    Private Shared ReadOnly Property F As Form1
        Get
            ' The program's single Form1 instance from its default-forms collection; tests read or
            ' change it only inside Executer, Lancer or Attendre, which all run on the UI thread.
            Return Fenetres.Form1
        End Get
    End Property

    ''' <summary>Ouvre un média vide par Fichier > Ouvrir un fichier (le lecteur remplaçant ne lit que son nom).</summary>
    Private Shared Sub Lire(nom As String)
        Directory.CreateDirectory(dossier)
        Dim chemin = Path.Combine(dossier, nom)
        File.WriteAllText(chemin, "")
        ' The path must be queued before the click, because the open dialog raised by the menu
        ' item is answered from the queue by the UI-thread timer; with an empty queue the dialog
        ' would be cancelled.
        RepondreFichier(chemin)
        ' Lancer rather than Executer: the menu item shows a modal file dialog, and a blocking
        ' Invoke would only return once that dialog closed.
        Lancer(Sub() F.OuvrirUnFicherToolStripMenuItem.PerformClick())
        ' Both conditions are needed: the URL proves this exact file was chosen, and the play
        ' state proves playback started, within the default 15 seconds.
        Assert.True(Attendre(Function() F.AxWindowsMediaPlayer1.URL = chemin AndAlso F.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying))
    End Sub

    ''' <summary>Une « vidéo » servie par le serveur web local.</summary>
    Private Shared Function Video() As String
        Directory.CreateDirectory(arbre & "youtube")
        ' 3000 bytes cycling through 0 to 250 (i Mod 251, so byte 251 is 0 again); non-uniform
        ' content lets the byte comparisons after download catch truncation or shifted data.
        File.WriteAllBytes(arbre & "youtube/Clip essai.mp4", Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray())
        ' The space in the file name is sent percent-encoded; the tests expect the saved copy to
        ' carry the plain name "Clip essai.mp4".
        Return "http://127.0.0.1/youtube/Clip%20essai.mp4"
    End Function

    ''' <summary>Media > Youtube; la fenêtre est prête quand son texte dit où ira la vidéo.</summary>
    Private Shared Sub OuvrirYoutube(destination As String)
        ' The window is modal, so it is opened without waiting.
        Lancer(Sub() F.YoutubeToolStripMenuItem.PerformClick())
        ' Ready means Label1 ends with the given suffix; callers pass the folder preceded by a
        ' space, or the drive wording when connected. On failure the message lists every captured
        ' box.
        Assert.True(Attendre(Function() Fenetres.YouTube_Downloader.Label1.Text.EndsWith(destination)), String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub Youtube_telecharge_une_video_dans_un_dossier_puis_la_lit()
        Dim adresse = Video()
        Dim cible = Path.Combine(dossier, "youtube")
        ' The folder is emptied first so the first download cannot hit the "already exists" branch
        ' left by an earlier run.
        If Directory.Exists(cible) Then Directory.Delete(cible, True)
        Directory.CreateDirectory(cible)
        ' la fenêtre reprend le lien du presse-papiers (le test du QR code du drive en laisse un)
        Executer(Sub() Clipboard.Clear())
        ' The folder choice made while the window opens is answered with the target folder, which
        ' Label1 then shows.
        RepondreFichier(cible)
        OuvrirYoutube(" " & cible)
        Lancer(Sub() Fenetres.YouTube_Downloader.Button1.PerformClick())
        ' An empty URL only raises a message; the window stays open for the next attempt.
        Assert.True(Attendre(Function() DernierMessage() = "Merci entrer une url"), String.Join(" | ", Messages))

        ' Answers are consumed in order by the next two message boxes (OK, then Yes); any later
        ' question falls back to No.
        Repondre(DialogResult.OK, DialogResult.Yes)
        Executer(Sub() Fenetres.YouTube_Downloader.TextBox1.Text = adresse)
        Lancer(Sub() Fenetres.YouTube_Downloader.Button1.PerformClick())
        ' The expected path joins folder and name with a backslash, as the program builds it;
        ' downloads get 30 seconds.
        Assert.True(Attendre(Function() F.AxWindowsMediaPlayer1.URL = cible & "\Clip essai.mp4", 30), String.Join(" | ", Messages))
        Assert.Contains("La vidéo: Clip essai.mp4 a bien été télécharger", Messages)
        ' The saved file must match the served file byte for byte.
        Assert.Equal(File.ReadAllBytes(arbre & "youtube/Clip essai.mp4"), File.ReadAllBytes(Path.Combine(cible, "Clip essai.mp4")))
        Assert.Equal("lecteur média: Clip essai", Executer(Function() F.Text))
        ' The history file's last line starts with the name without extension, followed by " : ".
        Assert.StartsWith("Clip essai : ", File.ReadAllLines(variable.historique).Last())
        ' ShowDialog must have ended before the window is opened again below.
        Assert.True(Attendre(Function() Not Fenetres.YouTube_Downloader.Modal))

        ' la même vidéo une deuxième fois, puis une adresse que le serveur n'a pas
        RepondreFichier(cible)
        ' The folder answer was queued again just above, because each opening consumes one.
        OuvrirYoutube(" " & cible)
        Executer(Sub() Fenetres.YouTube_Downloader.TextBox1.Text = adresse)
        Lancer(Sub() Fenetres.YouTube_Downloader.Button1.PerformClick())
        ' The same file a second time is refused with a message naming the full target path; no
        ' answer is queued, so OK is used.
        Assert.True(Attendre(Function() DernierMessage() = "Le ficher: " & cible & "\Clip essai.mp4 existe déjà", 30), DernierMessage())
        Executer(Sub() Fenetres.YouTube_Downloader.TextBox1.Text = "http://127.0.0.1/youtube/absente.mp4")
        Lancer(Sub() Fenetres.YouTube_Downloader.Button1.PerformClick())
        ' A URL the server does not have ends in the generic error message.
        Assert.True(Attendre(Function() DernierMessage() = "Une erreur est survenue merci de ressayer plus tard", 30), DernierMessage())
        Assert.True(Attendre(Function() Not Fenetres.YouTube_Downloader.Modal))
    End Sub

    <Fact>
    Public Sub Youtube_connecte_importe_la_video_sur_le_drive_puis_la_lit()
        Dim adresse = Video()
        ' Connecting first changes what the window offers; the Try/Finally makes sure the account
        ' is disconnected even when an assertion fails, so later tests start logged out.
        Connecter("alice")
        Try
            OublierMessages()
            ' When connected, opening the window asks whether to save on the drive; the queued Yes
            ' picks the drive, and without it the default No would keep the folder choice.
            Repondre(DialogResult.Yes)
            OuvrirYoutube("Sur votre drive")
            Assert.Equal("Voulez-vous enregistrer cette vidéo sur votre drive", DernierMessage())
            Repondre(DialogResult.OK, DialogResult.Yes)
            Executer(Sub() Fenetres.YouTube_Downloader.TextBox1.Text = adresse)
            Lancer(Sub() Fenetres.YouTube_Downloader.Button1.PerformClick())
            ' Playback comes from the site address of the account's drive folder, spelled "Dirve"
            ' as in the server tree.
            Assert.True(Attendre(Function() F.AxWindowsMediaPlayer1.URL = variable.ipsite & "/utilisateur/alice/Dirve/Clip essai.mp4", 30), String.Join(" | ", Messages))
            Assert.Contains("La vidéo: Clip essai.mp4 a bien été importer sur votre drive", Messages)
            ' The uploaded copy in the server tree must equal the source, and the next assertion
            ' checks that no local copy is left in the account folder.
            Assert.Equal(File.ReadAllBytes(arbre & "youtube/Clip essai.mp4"), File.ReadAllBytes(arbre & "Utilisateur/alice/Dirve/Clip essai.mp4"))
            Assert.False(File.Exists(variable.compte & "Clip essai.mp4"))
            Assert.True(Attendre(Function() Not Fenetres.YouTube_Downloader.Modal))
        Finally
            ' Cleanup order matters: close the window, delete the uploaded file so a rerun starts
            ' clean, stop playback, and only then disconnect, which reopens the settings window.
            Executer(Sub() Fenetres.YouTube_Downloader.Close())
            File.Delete(arbre & "Utilisateur/alice/Dirve/Clip essai.mp4")
            Executer(Sub() If F.AxWindowsMediaPlayer1.URL <> "" Then F.stop1())
            Deconnecter("alice")
        End Try
    End Sub

    <Fact>
    Public Sub Crypte_lecteur_media_chiffre_puis_dechiffre_un_texte()
        ' Outils d'administration n'apparaît qu'au démarrage d'un compte administrateur: le test clique sur l'élément
        Lancer(Sub() F.CrypteLecteurMédiaToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.crypte_lecteur_média.Visible))
        ' The form instance is fetched once on the UI thread and reused as c; the same instance is
        ' checked again after closing.
        Dim c = Executer(Function() Fenetres.crypte_lecteur_média)
        ' Each button on empty input gives its own prompt: Button2 encrypts TextBox3 into
        ' TextBox4, and Button1 decrypts TextBox1 into TextBox2.
        Lancer(Sub() c.Button2.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "merci d'entrez le texte a cryptez"))
        Lancer(Sub() c.Button1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "merci d'entrez le cryptage"))

        ' Done in one Executer so encryption, copying the result into the decryption input and
        ' decryption run in order with no interleaving.
        Executer(Sub()
                     c.TextBox3.Text = "Élève à l'école"
                     c.Button2.PerformClick()
                     c.TextBox1.Text = c.TextBox4.Text
                     c.Button1.PerformClick()
                 End Sub)
        Dim chiffre = Executer(Function() c.TextBox4.Text)
        Assert.NotEqual("Élève à l'école", chiffre)
        ' The result is Base64 whose decoded length is a multiple of 8 bytes; the accented text
        ' checks that non-ASCII characters survive the round trip.
        Assert.Equal(0, Convert.FromBase64String(chiffre).Length Mod 8)
        Assert.Equal("Élève à l'école", Executer(Function() c.TextBox2.Text))
        Fermer(Function() Fenetres.crypte_lecteur_média)
        ' Closing clears the encrypted output box.
        Assert.Equal("", Executer(Function() c.TextBox4.Text))
    End Sub

    <Fact>
    Public Sub Les_informations_d_une_video_et_d_une_musique()
        Lancer(Sub() F.InformationDuMédiaToolStripMenuItem.PerformClick())
        ' With nothing loaded only a message appears; Form5 must still leave its modal loop before
        ' it is opened again.
        Assert.True(Attendre(Function() DernierMessage() = "Aucun média a été lancé"))
        Assert.True(Attendre(Function() Not Fenetres.Form5.Modal))

        ' Each case gives a file name, the expected Label6 text and whether PictureBox1 shows: for
        ' example, "Film info.mp4" expects "MP4" with PictureBox1 visible and PictureBox2 hidden,
        ' while the mp3 expects lowercase "mp3" and the other picture.
        For Each cas In {("Film info.mp4", "MP4", True), ("Chanson info.mp3", "mp3", False)}
            Lire(cas.Item1)
            Lancer(Sub() F.InformationDuMédiaToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form5.Visible))
            Assert.Equal(Path.GetFileNameWithoutExtension(cas.Item1), Executer(Function() Fenetres.Form5.Label2.Text))
            Assert.Equal(cas.Item2, Executer(Function() Fenetres.Form5.Label6.Text))
            Assert.Equal(cas.Item3, Executer(Function() Fenetres.Form5.PictureBox1.Visible))
            Assert.Equal(Not cas.Item3, Executer(Function() Fenetres.Form5.PictureBox2.Visible))
            ' Fermer waits for the modal loop to end, so the next iteration can reopen Form5.
            Fermer(Function() Fenetres.Form5)
        Next
    End Sub

    <Fact>
    Public Sub Les_informations_d_une_radio_ouvrent_sa_carte()
        Directory.CreateDirectory(variable.radio & "Radio info")
        ' The radio is a folder whose flux.txt holds its stream address on the first line.
        File.WriteAllText(variable.radio & "Radio info/flux.txt", "http://127.0.0.1/radio/info.mp3" & vbCrLf)
        Try
            Executer(Sub()
                         ' Adding and selecting the name in ComboBox1 makes the radio the current
                         ' media, so the information item opens the radio card Form86.
                         F.ComboBox1.Items.Add("Radio info")
                         F.ComboBox1.SelectedItem = "Radio info"
                     End Sub)
            Lancer(Sub() F.InformationDuMédiaToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form86.Visible))
            Assert.Equal("Radio info", Executer(Function() Fenetres.Form86.Label2.Text))
            Fermer(Function() Fenetres.Form86)
            ' la carte fermée, les informations se ferment aussi
            Assert.True(Attendre(Function() Not Fenetres.Form5.Modal AndAlso Not Fenetres.Form5.Visible))
        Finally
            ' Cleanup runs even when an assertion fails: stops playback, removes the item and
            ' deletes the radio folder.
            Executer(Sub()
                         F.stop1()
                         F.ComboBox1.Items.Remove("Radio info")
                     End Sub)
            Directory.Delete(variable.radio & "Radio info", True)
        End Try
    End Sub

    <Fact>
    Public Sub Ajouter_le_media_lu_aux_favoris()
        Dim favori = variable.Favoris1 & "Film favori"
        ' Deleted first, so the first save cannot meet "already created" from an earlier run.
        If Directory.Exists(favori) Then Directory.Delete(favori, True)
        Lire("Film favori.mp4")
        Lancer(Sub() F.AjoutéAuFavorisToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form89.Visible))
        ' The name box is prefilled with the media name without its extension.
        Assert.Equal("Film favori", Executer(Function() Fenetres.Form89.TextBox1.Text))
        ' un nom interdit est remplacé par celui du média
        Executer(Sub() Fenetres.Form89.TextBox1.Text = "Film/favori")
        Lancer(Sub() Fenetres.Form89.Button1.PerformClick())
        ' A name containing a forbidden character is refused with a message, and the box is reset
        ' to the media name.
        Assert.True(Attendre(Function() DernierMessage().StartsWith("Les caractères /\ : * <> ")))
        Assert.Equal("Film favori", Executer(Function() Fenetres.Form89.TextBox1.Text))

        Lancer(Sub() Fenetres.Form89.Button1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Le favori: Film favori a bien été enregistré"))
        ' The favourite folder's flux.txt holds the full path of the media that was playing.
        Assert.Equal(Path.Combine(dossier, "Film favori.mp4"), File.ReadAllLines(favori & "/flux.txt")(0))
        Assert.True(Attendre(Function() Not Fenetres.Form89.Modal))

        Lancer(Sub() F.AjoutéAuFavorisToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form89.Visible))
        Lancer(Sub() Fenetres.Form89.Button1.PerformClick())
        ' A second save under the same name is refused, and the test then closes the window
        ' itself.
        Assert.True(Attendre(Function() DernierMessage() = "Le favori: Film favori est déjà créer"))
        Fermer(Function() Fenetres.Form89)
        Directory.Delete(favori, True)
    End Sub

    <Fact>
    Public Sub L_historique_s_affiche_puis_s_efface()
        File.AppendAllText(variable.historique, "Chanson passée : 01/01/2024 : 10:00:00" & vbCrLf)
        Lancer(Sub() F.HistoriqueToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form29.Visible))
        ' The list shows every line of the history file, in file order, including the one appended
        ' above.
        Assert.Equal(File.ReadAllLines(variable.historique), Executer(Function() Fenetres.Form29.ListBox1.Items.Cast(Of String).ToArray()))
        ' Clearing needs no Lancer: it closes the window rather than opening a modal.
        Executer(Sub() Fenetres.Form29.Button1.PerformClick())
        Assert.True(Attendre(Function() Not Fenetres.Form29.Modal))
        ' Clearing empties both the history file and Form1's ListBox1.
        Assert.Empty(File.ReadAllLines(variable.historique))
        Assert.Equal(0, Executer(Function() F.ListBox1.Items.Count))
    End Sub

    <Fact>
    Public Sub Le_mot_de_passe_parental_de_l_historique_prend_les_couleurs_du_theme_perso()
        ' théme 3: Form1 a lu les couleurs du thème perso au démarrage; l'historique est protégé (4e option à 1)
        Dim theme = File.ReadAllLines(variable.théme)
        ' The original lines are kept to be restored in Finally; the copy sets the fourth option
        ' (index 3) to 1 to protect the history.
        Dim options = File.ReadAllLines(variable.optioncontrleparantal)
        Dim protege = options.ToArray()
        protege(3) = "1"
        File.WriteAllText(variable.théme, "3" & vbCrLf)
        File.WriteAllLines(variable.optioncontrleparantal, protege)
        Executer(Sub()
                     ' Form1 reads the custom theme colours only at startup, so the test sets its
                     ' colour fields directly.
                     F.colorbackA = 255 : F.colorbackR = 10 : F.colorbackG = 20 : F.colorbackB = 30
                     F.themeforecoloA = 255 : F.themeforecoloR = 200 : F.themeforecoloG = 210 : F.themeforecoloB = 220
                 End Sub)
        Try
            Lancer(Sub() F.HistoriqueToolStripMenuItem.PerformClick())
            ' With the history protected, the password form Form24 opens instead of the history;
            ' the button text confirms it is fully loaded.
            Assert.True(Attendre(Function() Fenetres.Form24.Visible AndAlso Fenetres.Form24.Button1.Text = "Afficher l'historique"))
            Assert.Equal(System.Drawing.Color.FromArgb(255, 10, 20, 30).ToArgb(), Executer(Function() Fenetres.Form24.BackColor.ToArgb()))
            Assert.Equal(System.Drawing.Color.FromArgb(255, 200, 210, 220).ToArgb(), Executer(Function() Fenetres.Form24.Label1.ForeColor.ToArgb()))
            Fermer(Function() Fenetres.Form24)
        Finally
            Executer(Sub()
                         ' The colour fields are set back to zero and both files rewritten with
                         ' their saved lines, even when an assertion fails.
                         F.colorbackA = 0 : F.colorbackR = 0 : F.colorbackG = 0 : F.colorbackB = 0
                         F.themeforecoloA = 0 : F.themeforecoloR = 0 : F.themeforecoloG = 0 : F.themeforecoloB = 0
                     End Sub)
            File.WriteAllLines(variable.théme, theme)
            File.WriteAllLines(variable.optioncontrleparantal, options)
        End Try
    End Sub

    <Fact>
    Public Sub A_propos_ouvre_les_nouveautes()
        Lancer(Sub() F.AProposDuLecteurToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form6.Visible))
        ' The version label must contain variable.vr2.
        Assert.Contains("Version: " & variable.vr2, Executer(Function() Fenetres.Form6.Label1.Text))
        Lancer(Sub() Fenetres.Form6.Button2.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form134.Visible))
        Assert.Equal("Nouveautés de lecteur média", Executer(Function() Fenetres.Form134.Text))
        ' The inner window is closed first, then the about window, each waited on before the next
        ' step.
        Fermer(Function() Fenetres.Form134)
        Fermer(Function() Fenetres.Form6)
    End Sub

    <Fact>
    Public Sub L_accueil_s_ouvre_au_demarrage_puis_ne_plus_afficher_ouvre_les_nouveautes()
        ' startpage sous 22: Timer5 (lancé au chargement de Form1) ouvre l'accueil
        File.WriteAllText(variable.startpage, "0" & vbCrLf)
        ' Starting Timer5 replays the startup check; Lancer is used because the welcome window
        ' opens modally.
        Lancer(Sub() F.Timer5.Start())
        Assert.True(Attendre(Function() Fenetres.Form77.Visible))
        Assert.True(Executer(Function() Fenetres.Form77.Timer1.Enabled))
        Executer(Sub()
                     Fenetres.Form77.CheckBox1.Checked = True
                     Fenetres.Form77.Button1.PerformClick()
                 End Sub)
        ' Ticking the box and pressing Button1 writes 22 back, so the welcome window stays hidden
        ' on later startups.
        Assert.Equal("22", File.ReadAllLines(variable.startpage)(0))
        Assert.True(Attendre(Function() Fenetres.Form134.Visible AndAlso Not Fenetres.Form77.Visible AndAlso Not Fenetres.Form77.Modal))
        ' ouvertes par l'accueil, les nouveautés bloquent le lecteur jusqu'à leur fermeture
        Assert.False(Executer(Function() F.Enabled))
        ' Form1 is re-enabled as soon as the news window closes; the next check does not wait.
        Executer(Sub() Fenetres.Form134.Close())
        Assert.True(Executer(Function() F.Enabled))
    End Sub

    <Fact>
    Public Sub F12_ouvre_les_raccourcis()
        ' The protected OnKeyDown of Form1 is raised with F12, without waiting, since it opens a
        ' modal window.
        Lancer(Sub() Lever(F, "OnKeyDown", New KeyEventArgs(Keys.F12)))
        Assert.True(Attendre(Function() Fenetres.raccourci.Visible))
        Fermer(Function() Fenetres.raccourci)
    End Sub

    <Fact>
    Public Sub Test_ouvre_l_adresse_saisie()
        ' le fichier dev vaut 0: l'élément Test reste caché (le processus à part le montre avec dev à 1)
        Assert.False(Executer(Function() F.TestToolStripMenuItem.Available))
        ' PerformClick still runs the item's handler even though the item is not available in the
        ' menu.
        Lancer(Sub() F.TestToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.test.Visible))
        Executer(Sub()
                     Fenetres.test.TextBox1.Text = "http://127.0.0.1/app/ver.txt"
                     Fenetres.test.Button1.PerformClick()
                 End Sub)
        ' The web view's Source must equal the typed address once Button1 is pressed.
        Assert.Equal(New Uri("http://127.0.0.1/app/ver.txt"), Executer(Function() Fenetres.test.WebView21.Source))
        Fermer(Function() Fenetres.test)
    End Sub

    ''' <summary>
    ''' Lance tests/fin (réparation ou redémarrage) avec les fichiers de données donnés, dans un dossier
    ''' neuf, et la sauvegarde donnée dans ses sauvegardes; rend sa sortie, le dossier des données et les
    ''' programmes lancés à côté de lui.
    ''' </summary>
    Friend Shared Function Finir(mode As String, fichiers As Dictionary(Of String, String), Optional sauvegarde As String = Nothing) As (Sortie As String, Donnees As String, Programmes As String())
        ' One data folder for each mode, wiped first so nothing from an earlier run is left in it.
        Dim donnees = Path.Combine(dossier, "données " & mode)
        If Directory.Exists(donnees) Then Directory.Delete(donnees, True)
        Dim repertoire = Path.Combine(donnees, "lecteur média")
        Directory.CreateDirectory(repertoire)
        If sauvegarde IsNot Nothing Then
            Dim sauvegardes = Directory.CreateDirectory(Path.Combine(donnees, "lecteur média backup", "mes sauvegardes")).FullName
            ' The backup is copied under its own file name into "mes sauvegardes", beside the data
            ' folder.
            File.Copy(sauvegarde, Path.Combine(sauvegardes, Path.GetFileName(sauvegarde)))
        End If
        For Each fichier In fichiers
            ' Each value becomes the first line of its data file, ending in CRLF.
            File.WriteAllText(Path.Combine(repertoire, fichier.Key), fichier.Value & vbCrLf)
        Next
        Dim lances = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "programmes lancés.txt")
        ' Lines already in the launch record are counted, so only the lines this run adds are
        ' returned.
        Dim avant = If(File.Exists(lances), File.ReadAllLines(lances).Length, 0)
        ' fin.exe runs under mono with the mode as its argument; XDG_CONFIG_HOME points the
        ' child's configuration folder at donnees, so it reads the files written above.
        Dim info As New ProcessStartInfo("mono", $"""{Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fin.exe")}"" {mode}") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        info.EnvironmentVariables("XDG_CONFIG_HOME") = donnees
        Using processus = Process.Start(info)
            ' sur l'erreur: le lecteur relancé, sans écran, s'arrête aussitôt
            processus.StandardError.ReadToEndAsync()
            ' Both streams are read asynchronously, so a full output pipe cannot block the child
            ' before WaitForExit.
            Dim sortie = processus.StandardOutput.ReadToEndAsync()
            ' The child gets two minutes and is killed after that; the assertion below then fails.
            If Not processus.WaitForExit(120000) Then processus.Kill()
            Assert.True(processus.HasExited AndAlso processus.ExitCode = 0, "le lecteur ne s'est pas terminé")
            ' The launch record may be written after the child exits, so the test waits until it
            ' has more lines than before.
            Assert.True(Attendre(Function() File.Exists(lances) AndAlso File.ReadAllLines(lances).Length > avant))
            Return (sortie.Result, repertoire, File.ReadAllLines(lances).Skip(avant).ToArray())
        End Using
    End Function

    <Fact>
    Public Sub La_reparation_au_demarrage_remet_lancer_a_0_et_relance_le_lecteur()
        ' lançer resté à 1: la dernière fermeture a échoué, Form4 ouvre Form84 au lieu de Form11
        Dim fin = Finir("réparation", New Dictionary(Of String, String) From {{"lançer.txt", "1"}, {"théme.txt", "1"}})
        Assert.Contains("Form84: ", fin.Sortie)
        Assert.Contains("La réparation automatique a réussi avec sucés", fin.Sortie)
        ' Repair must reset lançer.txt to 0, and exactly one program must be launched afterwards.
        Assert.Equal("0", File.ReadAllLines(Path.Combine(fin.Donnees, "lançer.txt"))(0))
        Assert.Equal({"rememarage "}, fin.Programmes)
    End Sub

    <Fact>
    Public Sub Un_nouveau_theme_ouvre_l_avis_de_redemarrage_qui_relance_le_lecteur()
        ' dev à 1: l'élément Test de Form1 est là; utilitaire à 1: les utilitaires sont ouverts, c'est eux qui repartent
        For Each cas In {("0", "rememarage "), ("1", "utilitaires ")}
            ' startpage at 22 skips the welcome window; both cases expect the theme file set to 2,
            ' lançer.txt at 0 and exactly one launched program, which depends on utilitaire.txt.
            Dim fin = Finir("redémarrage", New Dictionary(Of String, String) From {{"startpage.txt", "22"}, {"dev.txt", "1"}, {"utilitaire.txt", cas.Item1}})
            Assert.Contains("Test: True", fin.Sortie)
            Assert.Contains("Form152: ", fin.Sortie)
            Assert.Equal("2", File.ReadAllLines(Path.Combine(fin.Donnees, "théme.txt"))(0))
            Assert.Equal("0", File.ReadAllLines(Path.Combine(fin.Donnees, "lançer.txt"))(0))
            Assert.Equal({cas.Item2}, fin.Programmes)
        Next
    End Sub

    <Fact>
    Public Sub Diffuser_s_ouvre()
        ' l'élément n'est actif que dix secondes après l'ouverture du lecteur (Timer23)
        Assert.True(Attendre(Function() F.DiffuserToolStripMenuItem.Enabled, 15))
        ' Opened without waiting, since the window is modal.
        Lancer(Sub() F.DiffuserToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.diffuser.Visible))
        Fermer(Function() Fenetres.diffuser)
    End Sub
End Class
