''' <summary>
''' Les autres fenêtres de Form1: outils d'administration (alice), mises à jour (Form72, Form162), messages
''' au développeur (Form14, Form18), favoris et présentation de l'interface (Form136).
''' </summary>
Public Class Outils
    ''' <summary>
    ''' The server root comes only from the LECTEUR_SERVEUR environment variable, with no fallback
    ''' here. If it is unset, the Path.Combine calls on the next lines get Nothing and throw when
    ''' the class is first used.
    ''' </summary>
    Private Shared ReadOnly serveur As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR")
    ''' <summary>
    ''' The server's file tree. The admin tools write into it, and several tests rewrite files in
    ''' it. Administrer replaces it with a backup copy after each tool test.
    ''' </summary>
    Private Shared ReadOnly arbre As String = Path.Combine(serveur, "arbre")
    ''' <summary>
    ''' The folder where sent mail lands. NouveauCourrier finds the new message by comparing this
    ''' folder's listing against a snapshot taken before sending.
    ''' </summary>
    Private Shared ReadOnly courrier As String = Path.Combine(serveur, "courrier")
    ''' <summary>
    ''' Scratch folder for test videos, shared by every test in the class. The constructor creates
    ''' it, and a file there is overwritten or deleted before each reuse.
    ''' </summary>
    Private Shared ReadOnly dossier As String = Path.Combine(Path.GetTempPath(), "outils tests")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test: it starts the
    ''' screen helper, then makes sure the scratch folder exists.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
        Directory.CreateDirectory(dossier)
    End Sub

    ''' <summary>
    ''' Gives each upload test a real video under a new name, with bytes that can be compared
    ''' afterwards. For example, Video("Film deux.m4v") returns dossier/Film deux.m4v, whose bytes
    ''' are those of film/pages/page1/Film un.m4v on the server.
    ''' </summary>
    Private Shared Function Video(nom As String) As String
        Dim chemin = Path.Combine(dossier, nom)
        ' Overwrite is True, so a copy left by an earlier run is replaced instead of making
        ' File.Copy throw.
        File.Copy(Path.Combine(arbre, "film/pages/page1/Film un.m4v"), chemin, True)
        Return chemin
    End Function

    ''' <summary>
    ''' alice ouvre un outil du menu Option > Outil administration et s'en sert; l'arbre du serveur est
    ''' ensuite remis et alice déconnectée. Le menu paraît au démarrage d'un compte administrateur connecté
    ''' (Form1.Timer11 puis verifipass); la déconnexion redémarre le lecteur, qui le cache de nouveau.
    ''' </summary>
    Private Shared Sub Administrer(element As Func(Of ToolStripMenuItem), fenetre As Func(Of Form), essai As Action)
        ' Logging in and showing the admin menu happen before the tree is copied. The backup
        ' therefore holds whatever state login leaves on the server.
        Connecter("alice")
        Executer(Sub() Fenetres.Form1.verifipass())
        ' A random file name under the temp folder, so the backup never collides with a backup
        ' left by an earlier run.
        Dim copie = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' The backup is taken outside the Try. If copying fails, the Finally block never runs, so
        ' there is no attempt to restore from a partial copy.
        FileIO.FileSystem.CopyDirectory(arbre, copie)
        Try
            ' Both the parent admin menu and the chosen item must be Available. The item comes
            ' from a Func so that it is read on the UI thread inside Executer.
            Assert.True(Executer(Function() Fenetres.Form1.OutiAdministrationToolStripMenuItem.Available AndAlso element().Available))
            ' Clearing the message log first means the failure text joined below shows only
            ' messages raised by this tool.
            OublierMessages()
            Lancer(Sub() element().PerformClick())
            Assert.True(Attendre(Function() fenetre().Visible, 30), String.Join(" | ", Messages))
            essai()
        Finally
            ' Runs even when the window never opened. The tree is deleted before the backup is
            ' moved back, so the move recreates it whole and no file added by the test survives.
            Executer(Sub() fenetre().Close())
            Directory.Delete(arbre, True)
            FileIO.FileSystem.MoveDirectory(copie, arbre)
            ' After logging out, the four admin menus are hidden by hand, so the next test starts
            ' with them hidden without waiting for the player to hide them itself.
            Deconnecter("alice")
            Executer(Sub()
                         For Each menu In {Fenetres.Form1.OutiAdministrationToolStripMenuItem, Fenetres.Form1.AjouterUnFilmToolStripMenuItem,
                                           Fenetres.Form1.ModifierUnFilmToolStripMenuItem, Fenetres.Form1.AjoutterUnSériessaisonToolStripMenuItem}
                             menu.Visible = False
                         Next
                     End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Drives one upload through upfilm and upfilm2: choose the file, check the title filled from
    ''' the file name, confirm, then wait for upfilm to close. For example, "…/Film deux.m4v" must
    ''' first show "Film deux" in TextBox1.
    ''' </summary>
    Private Shared Sub AjouterUnFilm(film As String)
        Lancer(Sub() Fenetres.upfilm.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.upfilm2.Visible))
        ' The file chooser's answer is set before Button1, the click that opens the chooser.
        RepondreFichier(film)
        Lancer(Sub() Fenetres.upfilm2.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.upfilm2.TextBox1.Text = Path.GetFileNameWithoutExtension(film)))
        Lancer(Sub() Fenetres.upfilm2.Button2.PerformClick())
        ' The upload is over only when upfilm hides. The log is joined into the failure text so a
        ' refusal message shows up in the report.
        Assert.True(Attendre(Function() Not Fenetres.upfilm.Visible, 30), String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub L_administrateur_met_un_film_en_ligne_dans_la_derniere_page()
        ' A second film under a new name, so that after the upload page1 holds two films.
        Dim film = Video("Film deux.m4v")
        Administrer(Function() Fenetres.Form1.AjouterUnFilmToolStripMenuItem, Function() Fenetres.upfilm,
                    Sub()
                        ' The page list starts on page1, the last page of the starting tree.
                        Assert.Equal("page1", Executer(Function() Fenetres.upfilm.ListBox1.SelectedItem))
                        AjouterUnFilm(film)
                        Assert.Equal("Le film: Film deux a bien été mis en ligne dans la page1", DernierMessage())
                        Assert.Equal(File.ReadAllBytes(film), File.ReadAllBytes(Path.Combine(arbre, "film/pages/page1/Film deux.m4v")))
                        ' film.txt holds page1's film count and must read 2 after the upload. Trim
                        ' drops the trailing line break.
                        Assert.Equal("2", File.ReadAllText(Path.Combine(arbre, "film/pages/page1/film.txt")).Trim())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Une_page_de_huit_films_fait_mettre_le_film_dans_une_nouvelle_page()
        Dim film = Video("Film neuf.m4v")
        Administrer(Function() Fenetres.Form1.AjouterUnFilmToolStripMenuItem, Function() Fenetres.upfilm,
                    Sub()
                        ' Writing 8 marks page1 as full without adding seven videos. The upload
                        ' must then open page2, whose count starts at 1, while page1 keeps 8.
                        File.WriteAllText(Path.Combine(arbre, "film/pages/page1/film.txt"), "8")
                        AjouterUnFilm(film)
                        Assert.Equal("Le film: Film neuf a bien été mis en ligne dans la page2", DernierMessage())
                        Assert.True(File.Exists(Path.Combine(arbre, "film/pages/page2/Film neuf.m4v")))
                        Assert.Equal("1", File.ReadAllText(Path.Combine(arbre, "film/pages/page2/film.txt")).Trim())
                        Assert.Equal("8", File.ReadAllText(Path.Combine(arbre, "film/pages/page1/film.txt")).Trim())
                        ' crearpages must be back to 0 once the new page has been made.
                        Assert.Equal(0, Executer(Function() Fenetres.upfilm2.crearpages))
                    End Sub)
    End Sub

    <Fact>
    Public Sub L_administrateur_met_en_ligne_une_saison_d_une_nouvelle_serie()
        ' The episodes are given in reverse order. The zip is checked in ascending order, so entry
        ' order does not follow the order of selection.
        Dim episodes = {Video("ep 2.m4v"), Video("ep 1.m4v")}
        Administrer(Function() Fenetres.Form1.AjoutterUnSériessaisonToolStripMenuItem, Function() Fenetres.upséries,
                    Sub()
                        Dim f = Executer(Function() Fenetres.upséries)
                        Assert.Equal("page1", Executer(Function() f.ComboBox1.SelectedItem))
                        ' page1 holds a single series at first. Typing a name not in ComboBox2
                        ' below makes a new series.
                        Assert.Equal({"Serie A"}, Executer(Function() f.ComboBox2.Items.Cast(Of String).ToArray()))
                        ' A multi-file answer: each path is wrapped in double quotes and the paths
                        ' are joined by spaces.
                        RepondreFichier(String.Join(" ", episodes.Select(Function(e) """" & e & """")))
                        Lancer(Sub() f.Button1.PerformClick())
                        ' Two items appear once both chosen episodes have been read into the list.
                        Assert.True(Attendre(Function() f.ListBox1.Items.Count = 2))
                        Executer(Sub()
                                     f.ComboBox2.Text = "Serie B"
                                     f.TextBox1.Text = "3"
                                 End Sub)
                        Lancer(Sub() f.Button2.PerformClick())
                        Assert.True(Attendre(Function() Not f.Visible, 30), String.Join(" | ", Messages))
                        Assert.Equal("Serie B Saison 3 a bien été mis en ligne dans la page1", DernierMessage())
                        ' The archive path is built from the series and season entered above:
                        ' "Serie B" and "3" give series/pages/page1/Serie B/Saison 3.zip.
                        Using zip = IO.Compression.ZipFile.OpenRead(Path.Combine(arbre, "series/pages/page1/Serie B/Saison 3.zip"))
                            Assert.Equal({"ep 1.m4v", "ep 2.m4v"}, zip.Entries.Select(Function(e) e.FullName).ToArray())
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub L_administrateur_renomme_un_film_puis_remplace_sa_video()
        ' The replacement "video" is plain text. After the swap the test reads the film file back
        ' and compares it with this text.
        Dim nouvelle = Path.Combine(dossier, "nouvelle.m4v")
        File.WriteAllText(nouvelle, "nouvelle vidéo")
        Administrer(Function() Fenetres.Form1.ModifierUnFilmToolStripMenuItem, Function() Fenetres.modififerfilm,
                    Sub()
                        Dim f = Executer(Function() Fenetres.modififerfilm)
                        ' Selecting the film must fill TextBox1 with its current name, which is
                        ' then edited to rename it.
                        Executer(Sub() f.ListBox1.SelectedItem = "Film un")
                        Assert.Equal("Film un", Executer(Function() f.TextBox1.Text))
                        Executer(Sub() f.TextBox1.Text = "Film renommé")
                        Lancer(Sub() f.Button1.PerformClick())
                        Assert.True(Attendre(Function() DernierMessage() = "Le film: Film un a bien été renommer en: Film renommé"), String.Join(" | ", Messages))
                        Dim page = Path.Combine(arbre, "film/pages/page1")
                        ' The rename moves the file: the new name must exist and the old one must
                        ' be gone from page1.
                        Assert.True(File.Exists(Path.Combine(page, "Film renommé.m4v")) AndAlso Not File.Exists(Path.Combine(page, "Film un.m4v")))
                        Assert.Equal({"Film renommé"}, Executer(Function() f.ListBox1.Items.Cast(Of String).ToArray()))

                        ' The film is selected again under its new name, because the list now
                        ' holds only that name.
                        Executer(Sub() f.ListBox1.SelectedItem = "Film renommé")
                        RepondreFichier(nouvelle)
                        Lancer(Sub() f.Button2.PerformClick())
                        Assert.True(Attendre(Function() DernierMessage() = "La vidéo du film: Film renommé a bien été remplacer", 30), String.Join(" | ", Messages))
                        Assert.Equal("nouvelle vidéo", File.ReadAllText(Path.Combine(page, "Film renommé.m4v")))
                        ' After the replacement, modififerfilm must be usable again and upfilm3
                        ' hidden.
                        Assert.True(Executer(Function() f.Enabled AndAlso Not Fenetres.upfilm3.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Convertir_en_m4v_fait_convertir_la_video_par_ffmpeg()
        ' source.avi is a real clip made by ffmpeg's lavfi testsrc (1 second, 64x48, 5 frames per
        ' second). faux.avi holds text, so its conversion must fail.
        Dim source = Path.Combine(dossier, "source.avi")
        Dim faux = Path.Combine(dossier, "faux.avi")
        File.WriteAllText(faux, "pas une vidéo")
        ' Needs ffmpeg on the PATH. WaitForExit ensures the clip is complete before the tool is
        ' opened.
        Process.Start("ffmpeg", $"-loglevel quiet -y -f lavfi -i testsrc=duration=1:size=64x48:rate=5 ""{source}""").WaitForExit()
        Administrer(Function() Fenetres.Form1.ConvertirEnM4vToolStripMenuItem, Function() Fenetres.convertir_en_m4v,
                    Sub()
                        Dim f = Executer(Function() Fenetres.convertir_en_m4v)
                        ' The same steps run for both files, first the success case, then the
                        ' failure.
                        For Each fichier In {source, faux}
                            ' The message count is noted before each file, so the wait below ends
                            ' on this file's message and not on the previous one.
                            Dim choisie = fichier, reçus = Messages.Count
                            ' Any .m4v from an earlier run is deleted, so a leftover output cannot
                            ' stand in for this conversion.
                            File.Delete(Path.ChangeExtension(choisie, ".m4v"))
                            RepondreFichier(choisie)
                            Lancer(Sub() f.Button1.PerformClick())
                            ' Label1 shows the chosen source path once the first chooser is
                            ' answered.
                            Assert.True(Attendre(Function() f.Label1.Text = choisie))
                            ' The second answer is the output path, the source with its extension
                            ' changed: source.avi gives source.m4v.
                            RepondreFichier(Path.ChangeExtension(choisie, ".m4v"))
                            Lancer(Sub() f.Button2.PerformClick())
                            ' Both a new message and a re-enabled Button2 are required, so the
                            ' next file is not chosen while the conversion is still running.
                            Assert.True(Attendre(Function() Messages.Count > reçus AndAlso f.Button2.Enabled, 60))
                        Next
                        ' The log was cleared by Administrer before the tool opened, so it must
                        ' hold exactly these two messages in this order.
                        Assert.Equal({"La vidéo a bien été convertie: " & Path.Combine(dossier, "source.m4v"), "La conversion de la vidéo: " & faux & " a échoué"}, Messages)
                        ' un fichier MP4 (boîte ftyp en tête)
                        Assert.Equal("ftyp", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Path.Combine(dossier, "source.m4v")), 4, 4))
                    End Sub)
    End Sub

    <Fact>
    Public Sub La_gestion_des_utilisateurs_supprime_un_compte_et_tous_ses_fichiers()
        Administrer(Function() Fenetres.Form1.GestionDesUtilisateurToolStripMenuItem, Function() Fenetres.gestionuser,
                    Sub()
                        Dim f = Executer(Function() Fenetres.gestionuser)
                        ' Sorted because list order is not relied on. The tree starts with exactly
                        ' two accounts.
                        Assert.Equal({"alice", "bob"}, Executer(Function() f.ListBox1.Items.Cast(Of String).OrderBy(Function(n) n).ToArray()))
                        Executer(Sub() f.ListBox1.SelectedItem = "bob")
                        ' The Yes answer is queued before the click that asks to confirm the
                        ' deletion.
                        Repondre(DialogResult.Yes)
                        Lancer(Sub() f.Button1.PerformClick())
                        Assert.True(Attendre(Function() DernierMessage() = "L'utilisateur: bob a bien été supprimer", 30), String.Join(" | ", Messages))
                        ' The account's whole folder under Utilisateur must be gone, not just
                        ' emptied.
                        Assert.False(Directory.Exists(Path.Combine(arbre, "Utilisateur/bob")))
                        ' la liste se relit une fois le message fermé
                        Attendre(Function() f.ListBox1.Items.Count = 1)
                        Assert.Equal({"alice"}, Executer(Function() f.ListBox1.Items.Cast(Of String).ToArray()))
                        ' The window title carries the account count, here 1 after the deletion.
                        Assert.Equal("Gestion des utilisateurs: 1 utilisateur(s)", Executer(Function() f.Text))
                    End Sub)
    End Sub

    ''' <summary>
    ''' Le lecteur dans son propre processus (tests/quitter), car la mise à jour finit par End: un dossier
    ''' de données neuf où les réglages donnés (fichier, valeur…) sont écrits d'avance, et les contrôles
    ''' à cliquer. Rend le dossier du lecteur.
    ''' </summary>
    Private Shared Function LancerAPart(clics As String, ParamArray reglages As String()) As String
        ' A fixed folder, deleted first so that settings from the previous run do not carry over.
        Dim donnees = Path.Combine(dossier, "données à part")
        If Directory.Exists(donnees) Then Directory.Delete(donnees, True)
        Dim repertoire = Directory.CreateDirectory(Path.Combine(donnees, "lecteur média")).FullName
        ' The settings are read as pairs: file name, then value. For example, ("interface.txt",
        ' "0") writes "0" and CRLF into lecteur média/interface.txt. An odd count makes the last
        ' name's reglages(i + 1) index out of range.
        For i = 0 To reglages.Length - 1 Step 2
            File.WriteAllText(Path.Combine(repertoire, reglages(i)), reglages(i + 1) & vbCrLf)
        Next
        ' quitter.exe is run under mono from the test output folder. UseShellExecute is False,
        ' which the EnvironmentVariables settings below need.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "quitter.exe") & """") With {.UseShellExecute = False}
        ' The tests then find the player's files under donnees/lecteur média, which is the folder
        ' this function returns.
        info.EnvironmentVariables("XDG_CONFIG_HOME") = donnees
        ' The controls to click, separated by ";", as in
        ' "Form1.MisAJoursToolStripMenuItem;Form72.Button1". An empty string means no clicks.
        info.EnvironmentVariables("CLICS") = clics
        Using processus = Process.Start(info)
            ' WaitForExit takes milliseconds, so the player gets 90 seconds before it is killed.
            ' The assertion then reports the given message.
            If Not processus.WaitForExit(90000) Then processus.Kill()
            Assert.True(processus.HasExited AndAlso processus.ExitCode = 0, "le lecteur ne s'est pas terminé")
        End Using
        Return repertoire
    End Function

    ''' <summary>La mise à jour téléchargée, l'installateur lancé et le lecteur marqué comme fermé.</summary>
    Private Shared Sub VerifierInstallation(repertoire As String, paquet As String)
        ' Every download and installer file is checked under the "mis a jours" subfolder of the
        ' returned player folder.
        Dim misajours = Path.Combine(repertoire, "mis a jours")
        ' The record of launched programs may be written after the process is gone, so its
        ' existence is awaited before it is read.
        Assert.True(Ecran.Attendre(Function() File.Exists(Path.Combine(misajours, "programmes lancés.txt"))))
        Assert.Equal("lecteur média update.exe", File.ReadAllText(Path.Combine(misajours, "programmes lancés.txt")).Trim())
        ' The package name is a parameter so the same check covers both the stable and the beta
        ' download. The local zip must equal the server package byte for byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(arbre, "app", paquet)), File.ReadAllBytes(Path.Combine(misajours, "mis a jours.zip")))
        ' versiontemps.txt must equal the server's newversion.txt.
        Assert.Equal(File.ReadAllText(Path.Combine(arbre, "app/newversion.txt")), File.ReadAllText(Path.Combine(misajours, "versiontemps.txt")))
        ' The first line of appli.txt must be the test base folder without its trailing slash.
        Assert.Equal(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c), File.ReadAllLines(Path.Combine(misajours, "appli.txt"))(0))
        ' lançer.txt and the widget's update file must both start with "0" once the update has
        ' been handed to the installer.
        Assert.Equal("0", File.ReadAllLines(Path.Combine(repertoire, "lançer.txt"))(0))
        Assert.Equal("0", File.ReadAllLines(Path.Combine(repertoire, "paramètres/widgets/mis a jours.txt"))(0))
    End Sub

    <Fact>
    Public Sub Aide_mise_a_jour_telecharge_la_nouvelle_version_et_lance_l_installateur()
        ' The server's version is set to 1.9.6 so that the player offers the update. The original
        ' text is written back in Finally.
        Dim version = Path.Combine(arbre, "app/ver.txt")
        Dim avant = File.ReadAllText(version)
        File.WriteAllText(version, "1.9.6")
        Try
            ' Clicks the update menu item and then Form72.Button1, in that order, inside the
            ' separate process.
            VerifierInstallation(LancerAPart("Form1.MisAJoursToolStripMenuItem;Form72.Button1"), "mis a jours.zip")
        Finally
            File.WriteAllText(version, avant)
        End Try
    End Sub

    <Fact>
    Public Sub La_mise_a_jour_automatique_du_canal_beta_s_installe_des_le_demarrage()
        ' Both the beta version file and the beta package are replaced. The package becomes plain
        ' text so the byte check proves that the beta file, not the stable one, was downloaded.
        ' The original bytes are restored in Finally.
        Dim version = Path.Combine(arbre, "app/verdev.txt")
        Dim paquet = Path.Combine(arbre, "app/mis a jours dev.zip")
        Dim avant = File.ReadAllText(version)
        Dim contenu = File.ReadAllBytes(paquet)
        File.WriteAllText(version, "1.9.6")
        File.WriteAllText(paquet, "paquet bêta")
        Try
            ' mis a jours auto.txt: installation automatique; mis a jours dev.txt: canal bêta
            VerifierInstallation(LancerAPart("", "mis a jours auto.txt", "1", "mis a jours dev.txt", "1"), "mis a jours dev.zip")
        Finally
            File.WriteAllText(version, avant)
            File.WriteAllBytes(paquet, contenu)
        End Try
    End Sub

    <Fact>
    Public Sub La_mise_a_jour_automatique_echouee_ou_remise_a_la_fermeture_ne_s_installe_pas()
        Dim version = Path.Combine(arbre, "app/ver.txt")
        Dim paquet = Path.Combine(arbre, "app/mis a jours.zip")
        Dim installateur = variable.misajours & "lecteur média update.exe"
        Dim avant = File.ReadAllText(version)
        File.WriteAllText(version, "1.9.6")
        ' Turns automatic install on in this test process. Finally turns it back to "0".
        File.WriteAllText(variable.fichiermisauto, "1" & vbCrLf)
        ' The package is moved aside so the first check of the server finds no package and the
        ' download fails.
        File.Move(paquet, paquet & ".cache")
        Try
            ' Timer11: la recherche de mise à jour du démarrage. Sans paquet sur le serveur, rien n'est installé
            ' et le lecteur peut de nouveau se fermer.
            Executer(Sub() Fenetres.Form1.Timer11.Start())
            ' The failure is reported only through the tray balloon text.
            Assert.True(Attendre(Function() Fenetres.Form1.NotifyIcon1.BalloonTipText = "Le téléchargement de la mise à jour a échoué", 30))
            ' After the failure, misdlno must be 0 and Form162 must not be shown.
            Assert.True(Executer(Function() variable.misdlno = 0 AndAlso Not Fenetres.Form162.Visible))
            Assert.False(File.Exists(installateur))
            ' The package is restored before the second pass, which must download it.
            File.Move(paquet & ".cache", paquet)

            ' Non à l'icône de la mise à jour: l'installateur est téléchargé et attend la fermeture du lecteur
            OublierMessages()
            ' Raises OnMouseClick on NotifyIcon3 with a single left click at 0,0. The expected
            ' answer is the deferred-install message.
            Lancer(Sub() Lever(Fenetres.Form1.NotifyIcon3, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
            Assert.True(Attendre(Function() DernierMessage() = "la mis a jour sera installer lors de la fermeture du lecteur"))
            ' The startup check is run again, now with the package present and the install
            ' deferred.
            Executer(Sub() Fenetres.Form1.Timer11.Start())
            Assert.True(Attendre(Function() File.Exists(installateur) AndAlso Not Fenetres.Form162.Visible, 30))
            ' The installer file exists, but misdlno is still 0 and no launch was recorded:
            ' installation waits for the player to close.
            Assert.Equal(0, variable.misdlno)
            Assert.False(File.Exists(variable.misajours & "programmes lancés.txt"))
        Finally
            ' misdlok and the tray icon are reset so that later tests in this process do not see a
            ' pending update.
            variable.misdlok = 0
            Executer(Sub() Fenetres.Form1.NotifyIcon3.Visible = False)
            File.WriteAllText(version, avant)
            File.WriteAllText(variable.fichiermisauto, "0" & vbCrLf)
            ' The package is moved back only if the first pass failed before it was restored
            ' above.
            If File.Exists(paquet & ".cache") Then File.Move(paquet & ".cache", paquet)
            File.Delete(installateur)
        End Try
    End Sub

    <Fact>
    Public Sub La_presentation_de_l_interface_s_affiche_au_demarrage_et_ok_ne_la_remontre_plus()
        ' interface.txt starts at "0". After Form136.Button1 is clicked in the separate process,
        ' it must read "1".
        Dim repertoire = LancerAPart("Form136.Button1", "interface.txt", "0")
        Assert.Equal("1", File.ReadAllLines(Path.Combine(repertoire, "interface.txt"))(0))
    End Sub

    ''' <summary>Le courrier arrivé depuis « reçus »: ses en-têtes et son corps décodé.</summary>
    Private Shared Function NouveauCourrier(reçus As String()) As String
        ' Single throws unless exactly one file is new since the snapshot. The text is split once
        ' at the first blank line into headers and body; the limit of 2 keeps any later blank
        ' lines inside the body.
        Dim parties = File.ReadAllText(Directory.GetFiles(courrier).Except(reçus).Single()).Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)
        ' The body is Base64 and is decoded as UTF-8. The result is the headers, a CRLF, then the
        ' plain body.
        Return parties(0) & vbCrLf & Text.Encoding.UTF8.GetString(Convert.FromBase64String(parties(1)))
    End Function

    <Fact>
    Public Sub A_propos_envoie_un_message_au_developpeur_par_mail()
        ' A snapshot of the mail folder before sending, for NouveauCourrier.
        Dim reçus = Directory.GetFiles(courrier)
        Lancer(Sub() Fenetres.Form1.AProposDuLecteurToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form6.Visible))
        Try
            Lancer(Sub() Fenetres.Form6.Button1.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form14.Visible))
            ' The log is cleared so the warning from the empty send is the last message.
            OublierMessages()
            Lancer(Sub() Fenetres.Form14.Button1.PerformClick())
            ' The first send has both fields empty, so it must be refused with a warning and leave
            ' Form14 open.
            Assert.True(Attendre(Function() DernierMessage() = "Merci d'écrire l'objet et le message"))
            Executer(Sub()
                         Fenetres.Form14.TextBox1.Text = "Question"
                         Fenetres.Form14.TextBox2.Text = "Bonjour, une question."
                     End Sub)
            Lancer(Sub() Fenetres.Form14.Button1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Votre message a bien été envoyé", 30), String.Join(" | ", Messages))
            Assert.False(Executer(Function() Fenetres.Form14.Visible))
            Dim mail = NouveauCourrier(reçus)
            Assert.Contains("X-Pour: contact@player.example", mail)
            ' The body starts with the sender's profile name and the player version, then a blank
            ' line, then the typed text.
            Assert.Contains("Message de: " & variable.nomprofils & " (lecteur média version " & variable.vr2 & ")" & vbCrLf & vbCrLf & "Bonjour, une question.", mail)
        Finally
            ' Form6 is closed even after a failure, and the wait holds the next test back until it
            ' is no longer modal.
            Executer(Sub() Fenetres.Form6.Close())
            Assert.True(Attendre(Function() Not Fenetres.Form6.Modal))
        End Try
    End Sub

    <Fact>
    Public Sub Bug_et_modification_envoie_le_signalement_par_mail()
        Dim reçus = Directory.GetFiles(courrier)
        ' Cleared so the failure text below shows only messages from this report.
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.BugEtModifycationToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form18.Visible), String.Join(" | ", Messages))
        Executer(Sub() Fenetres.Form18.TextBox1.Text = "Le volume ne baisse pas.")
        Lancer(Sub() Fenetres.Form18.Button1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Merci, votre message a bien été envoyé", 30), String.Join(" | ", Messages))
        Assert.False(Executer(Function() Fenetres.Form18.Visible))
        Dim mail = NouveauCourrier(reçus)
        Assert.Contains("X-Pour: contact@player.example", mail)
        ' Only the start of the report line, up to the version and its following comma, is
        ' checked.
        Assert.Contains("Bug signalez par: " & variable.nomprofils & " (lecteur média version " & variable.vr2 & ", ", mail)
        Assert.Contains(vbCrLf & vbCrLf & "Le volume ne baisse pas.", mail)
    End Sub

    <Fact>
    Public Sub Les_favoris_lisent_le_flux_choisi_dans_le_lecteur()
        ' A favourite is a folder under Favoris1 named after its display name. It holds flux.txt,
        ' whose first line is the stream address.
        Dim favori = variable.Favoris1 & "Radio favorite"
        Directory.CreateDirectory(favori)
        File.WriteAllText(favori & "/flux.txt", "http://127.0.0.1/radio/favori.mp3" & vbCrLf)
        Try
            Lancer(Sub() Fenetres.Form1.AfficherLesFavorisToolStripMenuItem.PerformClick())
            ' While favoris is shown, Form1 must be disabled.
            Assert.True(Attendre(Function() Fenetres.favoris.Visible AndAlso Not Fenetres.Form1.Enabled))
            Assert.Equal({"Radio favorite"}, Executer(Function() Fenetres.favoris.ListBox1.Items.Cast(Of String).ToArray()))
            OublierMessages()
            ' A click with nothing selected must warn and leave the window open.
            Lancer(Sub() Fenetres.favoris.Button1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Aucun Favori a été sélectionner"))
            ' Selecting and clicking happen in one UI call, so no other event runs in between.
            Executer(Sub()
                         Fenetres.favoris.ListBox1.SelectedItem = "Radio favorite"
                         Fenetres.favoris.Button1.PerformClick()
                     End Sub)
            ' Choosing a favourite must close favoris and enable Form1 again.
            Assert.True(Executer(Function() Not Fenetres.favoris.Visible AndAlso Fenetres.Form1.Enabled))
            Assert.Equal("http://127.0.0.1/radio/favori.mp3", Executer(Function() Fenetres.Form1.AxWindowsMediaPlayer1.URL))
            Assert.Equal("lecteur média: favori", Executer(Function() Fenetres.Form1.Text))
            ' The last history line records the favourite with the "favori : " prefix.
            Assert.StartsWith("favori : ", File.ReadAllLines(variable.historique).Last())
        Finally
            ' Cleanup runs even after a failure: close favoris, enable Form1 again, and stop
            ' playback only if something was loaded.
            Executer(Sub()
                         Fenetres.favoris.Close()
                         Fenetres.Form1.Enabled = True
                         If Fenetres.Form1.AxWindowsMediaPlayer1.URL <> "" Then Fenetres.Form1.stop1()
                     End Sub)
            ' The favourite folder is removed so the list holds only one entry in later runs.
            Directory.Delete(favori, True)
        End Try
    End Sub
End Class
