''' <summary>
''' Films et séries en streaming (Form1 > Streaming): catalogues et choix de page, films téléchargés et
''' marqueurs, saisons téléchargées, séries hors connexion et action de fin de téléchargement.
''' </summary>
Public Class Streaming
    Private ReadOnly arbre As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts the screen and clears the
    ''' recorded messages. DernierMessage and Messages then only see what that test produced.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
        OublierMessages()
    End Sub

    ''' <summary>
    ''' Opens the film catalogue from Form1's menu and waits, with the longer 30 argument, until
    ''' Form16 is shown and has at least one entry. The recorded messages become the failure text.
    ''' </summary>
    Private Sub OuvrirFilms()
        Lancer(Sub() Fenetres.Form1.FilmStreamingToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form16.Visible AndAlso Fenetres.Form16.ListBox1.Items.Count > 0, 30), String.Join(" | ", Messages))
    End Sub

    ''' <summary>
    ''' Same as OuvrirFilms, but for the séries window and its list.
    ''' </summary>
    Private Sub OuvrirSeries()
        Lancer(Sub() Fenetres.Form1.SériesStreamingToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.séries.Visible AndAlso Fenetres.séries.ListBox1.Items.Count > 0, 30), String.Join(" | ", Messages))
    End Sub

    ''' <summary>Ouvre Form17 sur le premier film de la page affichée.</summary>
    Private Sub OuvrirPremierFilm()
        ' Index 0 exists because OuvrirFilms already required a non-empty list. Button2 is what
        ' brings up Form17 for the selected film.
        Executer(Sub() Fenetres.Form16.ListBox1.SelectedIndex = 0)
        Lancer(Sub() Fenetres.Form16.Button2.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form17.Visible))
    End Sub

    ''' <summary>Ouvre formséries sur la série de ce nom (page affichée de séries).</summary>
    Private Sub OuvrirSerie(nom As String)
        ' The wait also requires formséries' season combo to have items, so callers can read
        ' ComboBox1 right away.
        Executer(Sub() Fenetres.séries.ListBox1.SelectedItem = nom)
        Lancer(Sub() Fenetres.séries.Button2.PerformClick())
        Assert.True(Attendre(Function() Fenetres.formséries.Visible AndAlso Fenetres.formséries.ComboBox1.Items.Count > 0))
    End Sub

    ''' <summary>Choisit la page dans selepage ou selepagesseries, une fois la liste des pages remplie.</summary>
    Private Sub ChoisirPage(fenetre As Func(Of Form), page As Integer)
        ' The control is looked up by the name "ComboBox1" so that the same helper serves both
        ' selepage and selepagesseries. It is re-read through fenetre() on every call, so it
        ' always reflects the current instance.
        Dim liste = Function() CType(fenetre().Controls("ComboBox1"), ComboBox)
        Assert.True(Attendre(Function() fenetre().Visible AndAlso liste().Enabled))
        ' The items are compared with a boxed Integer, so page must match the items' values.
        ' Picking a page is expected to close the window, which the next wait checks.
        Executer(Sub() liste().SelectedItem = page)
        Assert.True(Attendre(Function() Fermee(fenetre())))
    End Sub

    ''' <summary>
    ''' The search runs only on Enter: the text is set first, then a KeyDown with Keys.Enter is
    ''' raised on the combo through Lever.
    ''' </summary>
    Private Sub Rechercher(texte As String)
        Executer(Sub() Fenetres.Form16.ComboBox1.Text = texte)
        Executer(Sub() Lever(Fenetres.Form16.ComboBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter)))
    End Sub

    ''' <summary>Attend la fin d'un téléchargement de saison: formséries libère sa Form190.</summary>
    Private Sub AttendreFinDeSaison()
        ' A season download is over once Application.OpenForms holds no Form190 of any instance.
        Assert.True(Attendre(Function() Not Application.OpenForms.OfType(Of lecteur_média.Form190).Any(), 30))
    End Sub

    ''' <summary>
    ''' Every playback assertion reads URL, playState or currentPosition from this control on Form1.
    ''' </summary>
    Private Function Lecteur() As AxWMPLib.AxWindowsMediaPlayer
        Return Fenetres.Form1.AxWindowsMediaPlayer1
    End Function

    ''' <summary>
    ''' Stops playback so the next test finds an idle player. It is called from Finally blocks.
    ''' </summary>
    Private Sub ArreterLecture()
        Executer(Sub() Lecteur().Ctlcontrols.stop())
    End Sub

    ''' <summary>
    ''' The second page holds a copy of page 1's file under another name, giving one film per page.
    ''' The list shows names without the .m4v extension.
    ''' </summary>
    <Fact>
    Public Sub Le_catalogue_des_films_montre_la_page_choisie_et_la_recherche()
        Directory.CreateDirectory(arbre & "film/pages/page2")
        File.Copy(arbre & "film/pages/page1/Film un.m4v", arbre & "film/pages/page2/Film deux.m4v")
        Try
            OuvrirFilms()
            Assert.Equal({"Film un"}, Executer(Function() Fenetres.Form16.ListBox1.Items.Cast(Of String).ToArray()))
            ' Button3 opens selepage, and choosing 2 reloads Form16 with page 2 and its title.
            Lancer(Sub() Fenetres.Form16.Button3.PerformClick())
            ChoisirPage(Function() Fenetres.selepage, 2)
            Assert.Equal({"Film deux"}, Executer(Function() Fenetres.Form16.ListBox1.Items.Cast(Of String).ToArray()))
            Assert.Equal("Film streaming : page 2", Executer(Function() Fenetres.Form16.Text))
            ' la recherche parcourt toutes les pages et sélectionne le film trouvé
            Rechercher("UN")
            ' The search "UN" matches "Film un", so case is ignored. The search also moves
            ' pageencours back to 1, although page 2 was displayed.
            Assert.Equal("Film un", Executer(Function() Fenetres.Form16.ListBox1.SelectedItem))
            Assert.Equal(1, Executer(Function() Fenetres.Form16.pageencours))
            Rechercher("trois")
            Assert.True(Attendre(Function() DernierMessage() = "Aucun film trouver pour: trois"))
        Finally
            ' The cleanup removes page2 recursively, so the server tree is left as the other tests
            ' expect.
            Fermer(Function() Fenetres.Form16)
            Directory.Delete(arbre & "film/pages/page2", True)
        End Try
    End Sub

    <Fact>
    Public Sub Regarder_un_film_en_streaming()
        OuvrirFilms()
        OuvrirPremierFilm()
        ' Button1 plays the film and is expected to close both Form17 and Form16.
        Executer(Sub() Fenetres.Form17.Button1.PerformClick())
        Assert.True(Attendre(Function() Fermee(Fenetres.Form17) AndAlso Fermee(Fenetres.Form16)))
        Assert.Equal("http://127.0.0.1/film/pages/page1/Film un.m4v", Executer(Function() Lecteur().URL))
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Executer(Function() Lecteur().playState))
        ' TextBox1 holds the film name followed directly by "film": "Film un" + "film".
        Assert.Equal("Film unfilm", Executer(Function() Fenetres.Form1.TextBox1.Text))
        ArreterLecture()
    End Sub

    <Fact>
    Public Sub Telecharger_un_film_puis_le_regarder_hors_connexion()
        ' variable.film is concatenated without a separator, so it must already end with one.
        Dim fichier = variable.film & "Film un.m4v"
        Try
            OuvrirFilms()
            OuvrirPremierFilm()
            Executer(Sub() Fenetres.Form17.Button2.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le film: Film un a bien été télécharger", 30), DernierMessage())
            ' The download must be byte-for-byte equal to the served file.
            Assert.Equal(File.ReadAllBytes(arbre & "film/pages/page1/Film un.m4v"), File.ReadAllBytes(fichier))
            Fermer(Function() Fenetres.Form17)
            ' Form16's Button6 opens Form71, the list of downloaded films.
            Lancer(Sub() Fenetres.Form16.Button6.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form71.Visible))
            Assert.Equal({"Film un"}, Executer(Function() Fenetres.Form71.ListBox1.Items.Cast(Of String).ToArray()))
            Executer(Sub() Fenetres.Form71.ListBox1.SelectedIndex = 0)
            Executer(Sub() Fenetres.Form71.Button1.PerformClick())
            Assert.True(Attendre(Function() Fermee(Fenetres.Form71)))
            Assert.Equal(fichier, Executer(Function() Lecteur().URL))
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Executer(Function() Lecteur().playState))
        Finally
            ArreterLecture()
            Fermer(Function() Fenetres.Form16)
            ' The file is deleted so the marker test can File.Copy to the same path. File.Copy
            ' without overwrite throws if the target exists.
            File.Delete(fichier)
        End Try
    End Sub

    <Fact>
    Public Sub Un_film_hors_connexion_avec_marqueur_propose_d_y_aller()
        Dim fichier = variable.film & "Film un.m4v"
        Dim marque = variable.marqueur & "Film un.txt"
        ' The film is placed directly in the offline folder, with no download involved.
        File.Copy(arbre & "film/pages/page1/Film un.m4v", fichier)
        Try
            OuvrirFilms()
            ' Two passes: the first declines the marker (Button2), the second accepts it
            ' (Button1).
            For Each allerAuMarqueur In {False, True}
                ' The marker is rewritten on each pass, because either answer is expected to
                ' delete it (see the check below).
                File.WriteAllLines(marque, {"00:07", "7"})
                Lancer(Sub() Fenetres.Form16.Button6.PerformClick())
                Assert.True(Attendre(Function() Fenetres.Form71.Visible))
                Executer(Sub() Fenetres.Form71.ListBox1.SelectedIndex = 0)
                Lancer(Sub() Fenetres.Form71.Button1.PerformClick())
                ' Form2 asks about the marker, and its Label2 shows the marker's first line.
                Assert.True(Attendre(Function() Fenetres.Form2.Visible))
                Assert.Equal("00:07", Executer(Function() Fenetres.Form2.Label2.Text))
                Dim bouton = Executer(Function() If(allerAuMarqueur, Fenetres.Form2.Button1, Fenetres.Form2.Button2))
                Executer(Sub() bouton.PerformClick())
                Assert.True(Attendre(Function() Fermee(Fenetres.Form2)))
                Assert.Equal(fichier, Executer(Function() Lecteur().URL))
                ' With the marker accepted, the position must be in 7 to 8; otherwise it must be
                ' in 0 to 1. This allows up to one second of playback after the jump.
                Assert.InRange(Executer(Function() Lecteur().Ctlcontrols.currentPosition), If(allerAuMarqueur, 7, 0), If(allerAuMarqueur, 8, 1))
                Assert.False(File.Exists(marque))
                ' Non laisse Form71 ouverte; Oui la ferme aussi sous Windows, mais Mono ignore Close sur
                ' une fenêtre que la boîte modale Form2 désactive: elle est fermée ici.
                Fermer(Function() Fenetres.Form71)
            Next
        Finally
            ArreterLecture()
            Fermer(Function() Fenetres.Form16)
            File.Delete(fichier)
            File.Delete(marque)
        End Try
    End Sub

    <Fact>
    Public Sub Serveur_indisponible_les_listes_hors_connexion_s_ouvrent()
        ' With "1" in both server temps.txt files, the test expects the menus to fall back to the
        ' offline lists. Finally writes "0" back to both.
        File.WriteAllText(arbre & "app/server temps.txt", "1")
        File.WriteAllText(arbre & "player/server temps.txt", "1")
        Try
            ' Three dialog answers are supplied before each menu click, in the order the boxes are
            ' expected to appear.
            Repondre(DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            Lancer(Sub() Fenetres.Form1.FilmStreamingToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form71.Visible AndAlso DernierMessage() = "Aucun film télécharger", 30), DernierMessage())
            Fermer(Function() Fenetres.Form71)
            Repondre(DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            Lancer(Sub() Fenetres.Form1.SériesStreamingToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form181.Visible AndAlso DernierMessage() = "Aucune série télécharger", 30), DernierMessage())
            Fermer(Function() Fenetres.Form181)
            ' Neither online catalogue may have opened while the server was reported unavailable.
            Assert.False(Executer(Function() Fenetres.Form16.Visible OrElse Fenetres.séries.Visible))
        Finally
            ' Both offline windows are closed again in case an assertion failed before the in-test
            ' Fermer calls.
            Fermer(Function() Fenetres.Form71, Function() Fenetres.Form181)
            File.WriteAllText(arbre & "app/server temps.txt", "0")
            File.WriteAllText(arbre & "player/server temps.txt", "0")
        End Try
    End Sub

    <Fact>
    Public Sub Telecharger_une_saison_d_une_autre_page_et_la_regarder()
        ' Serie B's only season, on page 2, is a copy of Serie A's zip. The extracted names still
        ' follow the series and season being downloaded: "Serie B Saison 2 …".
        Directory.CreateDirectory(arbre & "series/pages/page2/Serie B")
        File.Copy(arbre & "series/pages/page1/Serie A/Saison 1.zip", arbre & "series/pages/page2/Serie B/Saison 2.zip")
        Dim saison = variable.dossérie & "/Serie B/Saison 2/"
        Try
            OuvrirSeries()
            Lancer(Sub() Fenetres.séries.Button3.PerformClick())
            ChoisirPage(Function() Fenetres.selepagesseries, 2)
            Assert.Equal({"Serie B"}, Executer(Function() Fenetres.séries.ListBox1.Items.Cast(Of String).ToArray()))
            OuvrirSerie("Serie B")
            Assert.Equal("Saison 2", Executer(Function() Fenetres.formséries.ComboBox1.SelectedItem))
            ' « Regarder à la fin du téléchargement »: Form190 décompresse puis ouvre Form92
            Executer(Sub()
                         ' CheckBox1 is checked in the same Executer call, right after starting
                         ' the download. This way, « regarder à la fin » is set before Form190 can
                         ' finish.
                         Fenetres.formséries.Button1.PerformClick()
                         Fenetres.formséries.CheckBox1.Checked = True
                     End Sub)
            Assert.True(Attendre(Function() Fenetres.Form92.Visible, 30), DernierMessage())
            Assert.Equal({"Épisode 1", "Épisode 2"}, Executer(Function() Fenetres.Form92.ListBox1.Items.Cast(Of String).ToArray()))
            Assert.Equal({"Serie B Saison 2 Épisode 1.m4v", "Serie B Saison 2 Épisode 2.m4v"},
                         Directory.GetFiles(saison).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
            ' The zip is removed from the local series folder once it is extracted.
            Assert.False(File.Exists(variable.dossérie & "/Serie B/Saison 2.zip"))
            ' Form92's Button1 plays the first episode and is expected to close Form92, formséries
            ' and séries.
            Executer(Sub() Fenetres.Form92.Button1.PerformClick())
            AttendreFinDeSaison()
            Assert.True(Attendre(Function() Fermee(Fenetres.Form92) AndAlso Fermee(Fenetres.formséries) AndAlso Fermee(Fenetres.séries)))
            Assert.Equal(saison & "Serie B Saison 2 Épisode 1.m4v", Executer(Function() Lecteur().URL))
            Assert.Equal("lecteur média: Serie B : Saison 2 : Épisode 1", Executer(Function() Fenetres.Form1.Text))
            ' Form1 records the series name and season number as "Serie B" and "2".
            Assert.Equal("Serie B/2", Executer(Function() Fenetres.Form1.seriesencours & "/" & Fenetres.Form1.seriesencourssaison))
        Finally
            ArreterLecture()
            Directory.Delete(arbre & "series/pages/page2", True)
            ' The local Serie B folder exists only if the download got far enough, so it is
            ' deleted only when present.
            If Directory.Exists(variable.dossérie & "/Serie B") Then Directory.Delete(variable.dossérie & "/Serie B", True)
        End Try
    End Sub

    <Fact>
    Public Sub La_fin_du_telechargement_lance_l_action_choisie()
        ' séries.txt holds the end-of-download action code on its first line; the original lines
        ' are restored in Finally.
        Dim reglages = variable.repertoire & "/paramètres/séries.txt"
        Dim avant = File.ReadAllLines(reglages)
        ' The log of launched programs may already hold text. Checks only look at what was
        ' appended, via Substring(lancesAvant.Length).
        Dim lances = Path.Combine(Application.StartupPath, "programmes lancés.txt")
        Dim lancesAvant = If(File.Exists(lances), File.ReadAllText(lances), "")
        ' Each run deletes the local Serie A first so the season is downloaded again. It then
        ' writes the action, clears messages and clicks Button1.
        Dim telecharger = Sub(action As String)
                              If Directory.Exists(variable.dossérie & "/Serie A") Then Directory.Delete(variable.dossérie & "/Serie A", True)
                              File.WriteAllLines(reglages, {action, "1"})
                              OublierMessages()
                              Executer(Sub() Fenetres.formséries.Button1.PerformClick())
                          End Sub
        Try
            OuvrirSeries()
            OuvrirSerie("Serie A")
            ' 0: un message; 1: un son et le message
            For Each action In {"0", "1"}
                telecharger(action)
                Assert.True(Attendre(Function() DernierMessage() = "Téléchargement terminer", 30), DernierMessage())
                AttendreFinDeSaison()
                ' After a download, Button1 is enabled again, the play picture shows, and
                ' ComboBox2 lists the two episodes of the zip.
                Assert.True(Executer(Function() Fenetres.formséries.Button1.Enabled AndAlso Fenetres.formséries.PictureBox3.Visible))
                Assert.Equal(2, Executer(Function() Fenetres.formséries.ComboBox2.Items.Count))
            Next
            ' 2: Form74 verrouille la session au bout du compte à rebours (accéléré ici)
            telecharger("2")
            Assert.True(Attendre(Function() Fenetres.Form74.Visible, 30), DernierMessage())
            Assert.Equal("Téléchargement terminer, la session va être verrouillée dans :", Executer(Function() Fenetres.Form74.Label1.Text))
            ' Shortening Timer1's interval to 10 makes Form74's countdown end quickly.
            Executer(Sub() Fenetres.Form74.Timer1.Interval = 10)
            AttendreFinDeSaison()
            Assert.True(Attendre(Function() File.Exists(lances) AndAlso File.ReadAllText(lances).Length > lancesAvant.Length))
            ' Only the appended text is compared: action 2 must log "actionsysteme verrouiller".
            Assert.Equal("actionsysteme verrouiller", File.ReadAllText(lances).Substring(lancesAvant.Length).Trim())
            ' 5, annulé: l'ordinateur ne s'arrête pas
            telecharger("5")
            Assert.True(Attendre(Function() Fenetres.Form74.Visible, 30), DernierMessage())
            Assert.Equal("Téléchargement terminer, l'ordinateur va s'arrêter dans :", Executer(Function() Fenetres.Form74.Label1.Text))
            ' Button1 cancels the countdown, so nothing containing "arreter" may be logged.
            Executer(Sub() Fenetres.Form74.Button1.PerformClick())
            AttendreFinDeSaison()
            Assert.DoesNotContain("arreter", File.ReadAllText(lances).Substring(lancesAvant.Length))
        Finally
            File.WriteAllLines(reglages, avant)
            Fermer(Function() Fenetres.formséries, Function() Fenetres.séries)
            If Directory.Exists(variable.dossérie & "/Serie A") Then Directory.Delete(variable.dossérie & "/Serie A", True)
        End Try
    End Sub

    <Fact>
    Public Sub Une_saison_telechargee_reprend_au_dernier_episode()
        ' The three episodes are empty files, except episode 2, which EcrireSon makes playable
        ' (two seconds, as the comment above says). épisode.txt lines are read as episode,
        ' position text, seconds, duration text, as Label3 shows.
        Dim saison = variable.dossérie & "/Serie A/Saison 1/"
        Directory.CreateDirectory(saison)
        For i = 1 To 3
            File.WriteAllText(saison & "Serie A Saison 1 Épisode " & i & ".m4v", "")
        Next
        ' l'épisode 2 dure deux secondes et se lit jusqu'au bout
        EcrireSon(saison & "Serie A Saison 1 Épisode 2.m4v", 16000)
        ' ce que Timer24 de Form1 écrit pendant la lecture de l'épisode 2
        File.WriteAllLines(variable.dossérie & "/Serie A/Saison.txt", {"1"})
        File.WriteAllLines(variable.dossérie & "/Serie A/épisode.txt", {"2", "00:10", "10", "00:30"})
        Try
            ' séries hors connexion
            OuvrirSeries()
            ' séries' Button6 opens Form181, the downloaded series.
            Lancer(Sub() Fenetres.séries.Button6.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form181.Visible))
            Executer(Sub() Fenetres.Form181.ListBox1.SelectedItem = "Serie A")
            Assert.Equal("Dernier épisode regardé: Saison 1 Épisode 2 (00:10 / 00:30)", Executer(Function() Fenetres.Form181.Label3.Text))
            Assert.Equal("Saison 1/Épisode 2", Executer(Function() Fenetres.Form181.ComboBox1.Text & "/" & Fenetres.Form181.ComboBox2.Text))
            Executer(Sub() Fenetres.Form181.Button1.PerformClick())
            Assert.True(Attendre(Function() Fermee(Fenetres.Form181) AndAlso Fermee(Fenetres.séries)))
            Assert.Equal(saison & "Serie A Saison 1 Épisode 2.m4v", Executer(Function() Lecteur().URL))
            Assert.Equal("lecteur média: Serie A : Saison 1 : Épisode 2", Executer(Function() Fenetres.Form1.Text))
            ' l'épisode fini, la série en reste à l'épisode 2
            Assert.True(Attendre(Function() Fenetres.Form1.Text = "lecteur média"))
            ' Assert.False holds only if the first line of épisode.txt stayed "2" for the whole
            ' wait of 2.
            Assert.False(Attendre(Function() File.ReadAllLines(variable.dossérie & "/Serie A/épisode.txt")(0) <> "2", 2))
            ' la même saison depuis le catalogue: déjà téléchargée, elle se regarde sans téléchargement
            OuvrirSeries()
            OuvrirSerie("Serie A")
            ' le bouton de lecture tient dans la fenêtre, que sa taille maximale borne
            Assert.True(Executer(Function() Fenetres.formséries.PictureBox3.Visible AndAlso Fenetres.formséries.PictureBox3.Right + Fenetres.formséries.Width - Fenetres.formséries.ClientSize.Width <= Fenetres.formséries.MaximumSize.Width))
            Assert.Equal("Épisode 2", Executer(Function() Fenetres.formséries.ComboBox2.Text))
            ' Index 2 is the third episode, which is played from the local folder with no
            ' download.
            Executer(Sub() Fenetres.formséries.ComboBox2.SelectedIndex = 2)
            ' A PictureBox has no PerformClick, so the click goes through Cliquer.
            Cliquer(Executer(Function() Fenetres.formséries.PictureBox3))
            Assert.True(Attendre(Function() Fermee(Fenetres.formséries) AndAlso Fermee(Fenetres.séries)))
            Assert.Equal(saison & "Serie A Saison 1 Épisode 3.m4v", Executer(Function() Lecteur().URL))
        Finally
            ArreterLecture()
            Directory.Delete(variable.dossérie & "/Serie A", True)
        End Try
    End Sub

    <Fact>
    Public Sub Un_telechargement_qui_echoue_ne_laisse_rien()
        ' le film et la saison sont listés puis disparaissent du serveur avant le téléchargement
        Dim film = arbre & "film/pages/page1/Film un.m4v"
        Dim zip = arbre & "series/pages/page1/Serie A/Saison 1.zip"
        Try
            OuvrirFilms()
            OuvrirPremierFilm()
            ' The film is moved away only after Form17 is open, so it was listed but the download
            ' fails.
            File.Move(film, film & ".bak")
            Executer(Sub() Fenetres.Form17.Button2.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le téléchargement du film: Film un a échoué", 30), DernierMessage())
            Assert.False(File.Exists(variable.film & "Film un.m4v"))
            ' After the failure, no partial file remains and both Form17 buttons are usable again.
            Assert.True(Executer(Function() Fenetres.Form17.Button1.Enabled AndAlso Fenetres.Form17.Button2.Enabled))
            Fermer(Function() Fenetres.Form17, Function() Fenetres.Form16)
            OuvrirSeries()
            OuvrirSerie("Serie A")
            ' The zip disappears after formséries listed the season, so the season download fails.
            File.Move(zip, zip & ".bak")
            Executer(Sub() Fenetres.formséries.Button1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le téléchargement de: Serie A Saison 1 a échoué", 30), DernierMessage())
            Assert.False(File.Exists(variable.dossérie & "/Serie A/Saison 1.zip"))
            ' After the failure, formséries' dl is back to 0 and the play picture stays hidden.
            Assert.Equal(0, Executer(Function() Fenetres.formséries.dl))
            Assert.False(Executer(Function() Fenetres.formséries.PictureBox3.Visible))
        Finally
            Fermer(Function() Fenetres.Form17, Function() Fenetres.Form16, Function() Fenetres.formséries, Function() Fenetres.séries)
            ' The server files are moved back only if they are still renamed, since the test may
            ' have stopped before moving them.
            If File.Exists(film & ".bak") Then File.Move(film & ".bak", film)
            If File.Exists(zip & ".bak") Then File.Move(zip & ".bak", zip)
            If Directory.Exists(variable.dossérie & "/Serie A") Then Directory.Delete(variable.dossérie & "/Serie A", True)
        End Try
    End Sub
End Class
