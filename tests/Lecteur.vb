Imports WMPLib

''' <summary>
''' Le lecteur principal (Form1): ouvrir un mp3 ou une vidéo (menu, glisser-déposer), lecture, pause et
''' arrêt, volume, avance, plein écran, radio et marqueurs. Chaque test laisse le lecteur arrêté.
''' </summary>
Public Class Lecteur
    Implements IDisposable

    ''' <summary>
    ''' Tests drive the main player window through its menus, buttons, pictures and drag events,
    ''' then read back the player URL, play state, position, title and the data files it writes.
    ''' Every read and every action on the window goes through Executer, Lancer or Attendre, with F
    ''' re-reading Fenetres.Form1 each time. Lancer is used for clicks that open a dialog or message
    ''' box, and the outcome is then polled with Attendre. Media makes empty files in the shared
    ''' dossier folder, and Dispose closes leftover dialogs and stops any media after each test. The
    ''' command-line tests instead run a separate process through LancerEtQuitter and compare what
    ''' it prints.
    ''' </summary>
    Private Shared ReadOnly dossier As String = Path.Combine(Path.GetTempPath(), "lecteur tests")

    ''' <summary>
    ''' Runs before every test, since xUnit builds a new instance of the class for each test.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
    End Sub

    ''' <summary>
    ''' Runs after each test inside one Executer call. The dialogs are matched by Name and copied
    ''' with ToList before closing, because closing a form removes it from Application.OpenForms,
    ''' and changing that collection while enumerating it throws. stop1 is called only when a URL is
    ''' loaded, so a stopped player is left alone.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Executer(Sub()
                     For Each fenetre In Application.OpenForms.Cast(Of Form).Where(Function(x) {"allerà", "Form34", "Form93", "Form94"}.Contains(x.Name)).ToList()
                         fenetre.Close()
                     Next
                     If F.AxWindowsMediaPlayer1.URL <> "" Then F.stop1()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Re-reads Fenetres.Form1 on every access instead of keeping a reference.
    ''' </summary>
    Private Shared ReadOnly Property F As Form1
        Get
            Return Fenetres.Form1
        End Get
    End Property

    ''' <summary>Un média vide: le lecteur remplaçant ne lit que son nom.</summary>
    Private Shared Function Media(nom As String) As String
        ' CreateDirectory does nothing when the folder already exists, so every call can run it.
        Directory.CreateDirectory(dossier)
        Dim chemin = Path.Combine(dossier, nom)
        ' WriteAllText replaces an existing file, so a name reused by two tests still gives an
        ' empty file.
        File.WriteAllText(chemin, "")
        ' Deletes any marker saved for this base name. For example, Film marque.mp4 removes
        ' marqueur & "Film marque.txt", so reopening the file shows no resume question unless the
        ' test writes a marker itself.
        File.Delete(variable.marqueur & Path.GetFileNameWithoutExtension(nom) & ".txt")
        Return chemin
    End Function

    ''' <summary>
    ''' Etat and Position read the player through Executer and return the value, so asserts can
    ''' compare it right after an action.
    ''' </summary>
    Private Shared Function Etat() As WMPPlayState
        Return Executer(Function() F.AxWindowsMediaPlayer1.playState)
    End Function

    Private Shared Function Position() As Double
        Return Executer(Function() F.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
    End Function

    ''' <summary>
    ''' Lance le lecteur dans son propre processus (tests/quitter), qui le quitte par le menu: End
    ''' termine ce processus. Rend ce qu'il écrit: « adresse|état|titre » du lecteur avant de quitter.
    ''' </summary>
    Private Shared Function LancerEtQuitter(argument As String, donnees As String) As String
        ' Deleting the data folder first means the child starts with no settings or history, so
        ' every file checked afterwards comes from this run.
        If Directory.Exists(donnees) Then Directory.Delete(donnees, True)
        Dim programme = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "quitter.exe")
        ' mono runs quitter.exe from the test output folder. Both paths are quoted because names
        ' contain spaces, and redirecting standard output needs UseShellExecute off.
        Dim info As New ProcessStartInfo("mono", $"""{programme}"" ""{argument}""") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' Sets the child's configuration folder to donnees. The first command-line test then finds
        ' lançer.txt and historique.txt under donnees/lecteur média.
        info.EnvironmentVariables("XDG_CONFIG_HOME") = donnees
        Using processus = Process.Start(info)
            ' Output is read asynchronously before waiting, because a child that fills the pipe
            ' buffer would otherwise block and never exit.
            Dim sortie = processus.StandardOutput.ReadToEndAsync()
            ' After 90 seconds the child is killed, and the next assert then fails unless it ended
            ' with exit code 0.
            If Not processus.WaitForExit(90000) Then processus.Kill()
            Assert.True(processus.HasExited AndAlso processus.ExitCode = 0, "le lecteur ne s'est pas terminé")
            ' Trim drops the trailing line break so the text compares directly to
            ' "address|state|title".
            Return sortie.Result.Trim()
        End Using
    End Function

    <Fact>
    Public Sub La_ligne_de_commande_ouvre_un_mp3_et_quitter_ecrit_l_historique_et_lancer()
        Dim donnees = Path.Combine(dossier, "données mp3")
        Dim mp3 = Media("Chanson lancée.mp3")
        ' The expected line is the mp3 path, the numeric play state 3 (wmppsPlaying in WMPLib) and
        ' the title "lecteur média: " followed by the file name without extension.
        Assert.Equal(mp3 & "|3|lecteur média: Chanson lancée", LancerEtQuitter(mp3, donnees))
        Dim repertoire = Path.Combine(donnees, "lecteur média")
        ' After the menu quit, lançer.txt starts with 0, whereas the confirmation test below reads
        ' 1 while the player stays open.
        Assert.Equal("0", File.ReadAllLines(Path.Combine(repertoire, "lançer.txt"))(0))
        ' The history line for a file starts with its base name followed by " : ".
        Assert.Contains(File.ReadAllLines(Path.Combine(repertoire, "historique.txt")), Function(l) l.StartsWith("Chanson lancée : "))
    End Sub

    <Fact>
    Public Sub La_ligne_de_commande_ouvre_une_video()
        Dim film = Media("Film lancé.mp4")
        ' Uses its own data folder, so the two command-line tests share no settings.
        Assert.Equal(film & "|3|lecteur média: Film lancé", LancerEtQuitter(film, Path.Combine(dossier, "données vidéo")))
    End Sub

    <Fact>
    Public Sub Quitter_avec_confirmation_et_Non_garde_le_lecteur_ouvert()
        ' settings1 ligne 5 = 1: la confirmation demandée en quittant (les options l'écrivent)
        Dim reglages = File.ReadAllLines(variable.settings1)
        ' ToArray copies the lines, so reglages keeps the original content for the Finally block.
        ' Index 4 is the fifth line.
        Dim confirmer = reglages.ToArray()
        confirmer(4) = "1"
        File.WriteAllLines(variable.settings1, confirmer)
        Try
            ' Clearing earlier messages means DernierMessage reflects only this click.
            OublierMessages()
            ' Lancer is used because the question box waits for an answer.
            Lancer(Sub() F.QuitterLeLecteurToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Voulez-vous vraiment quitter ?"))
            ' Refusing leaves Form1 visible and Fenetres.fermature hidden.
            Assert.True(Executer(Function() F.Visible AndAlso Not Fenetres.fermature.Visible))
            Assert.Equal("1", File.ReadAllLines(variable.lançer)(0))
        Finally
            ' The original settings are written back even when an assert fails.
            File.WriteAllLines(variable.settings1, reglages)
        End Try
    End Sub

    <Fact>
    Public Sub Une_adresse_ouverte_par_le_reseau_se_lit_et_sa_fin_revient_a_l_accueil()
        Lancer(Sub() F.OpuvrirUnFichierSurLeRésauxToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form34.Visible))
        OublierMessages()
        ' With an empty address, Button1 only shows a message, and Form34 stays open for the next
        ' step.
        Executer(Sub() Fenetres.Form34.Button1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Vous devez entrer une adresse"))

        ' un son d'une demi-seconde
        Dim wav = Media("Son court.wav")
        EcrireSon(wav, 4000)
        Executer(Sub()
                     Fenetres.Form34.TextBox1.Text = wav
                     Fenetres.Form34.Button1.PerformClick()
                 End Sub)
        ' A filled address closes Form34 and loads that address into the player.
        Assert.True(Attendre(Function() Not Fenetres.Form34.Visible))
        Assert.Equal(wav, Executer(Function() F.AxWindowsMediaPlayer1.URL))
        ' While the sound plays, Stop is enabled and PictureBox1 is hidden.
        Assert.True(Executer(Function() F.StopToolStripMenuItem.Enabled AndAlso Not F.PictureBox1.Visible))
        ' Polls until the half-second sound ends and the player reaches wmppsStopped, passing 5 as
        ' the extra Attendre argument.
        Assert.True(Attendre(Function() F.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped, 5))
        ' End of media shows PictureBox1 again and disables Stop, the same state the Stop menu
        ' gives in the next test.
        Assert.True(Executer(Function() F.PictureBox1.Visible AndAlso Not F.StopToolStripMenuItem.Enabled))
    End Sub

    <Fact>
    Public Sub Un_mp3_ouvert_par_le_menu_se_lit_puis_stop_revient_a_l_accueil()
        Dim mp3 = Media("Chanson menu.mp3")
        ' The file answer is given before the menu click that asks for a file.
        RepondreFichier(mp3)
        Lancer(Sub() F.OuvrirUnFicherToolStripMenuItem.PerformClick())
        ' Waits for both the URL and the playing state, since the file is loaded before playback
        ' starts.
        Assert.True(Attendre(Function() F.AxWindowsMediaPlayer1.URL = mp3 AndAlso F.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying))
        ' The title is "lecteur média: " plus the base name, so Chanson menu.mp3 gives "lecteur
        ' média: Chanson menu".
        Assert.Equal("lecteur média: Chanson menu", Executer(Function() F.Text))
        Assert.True(Executer(Function() F.PictureBox2.Visible AndAlso Not F.PictureBox1.Visible AndAlso F.StopToolStripMenuItem.Enabled))
        ' la musique n'a pas de plein écran; l'historique la note pendant la lecture (Timer9)
        Assert.False(Executer(Function() F.PleinToolStripMenuItem.Enabled))
        Assert.True(Attendre(Function() File.ReadAllText(variable.historique).Contains("Chanson menu : ")))

        ' Stop clears the URL, shows PictureBox1 again and restores the plain title.
        Executer(Sub() F.StopToolStripMenuItem.PerformClick())
        Assert.Equal("", Executer(Function() F.AxWindowsMediaPlayer1.URL))
        Assert.True(Executer(Function() F.PictureBox1.Visible AndAlso Not F.PictureBox2.Visible AndAlso Not F.StopToolStripMenuItem.Enabled))
        Assert.Equal("lecteur média", Executer(Function() F.Text))
    End Sub

    <Fact>
    Public Sub Le_glisser_deposer_ouvre_une_video_et_un_mp3_et_refuse_le_reste()
        Dim film = Media("Film depose.mp4")
        Dim mp3 = Media("Chanson deposee.mp3")
        Dim texte = Media("notes.txt")
        ' DragEnter on an mp3 allows every effect.
        Assert.Equal(DragDropEffects.All, Executer(Function()
                                                      Dim e = Depot(mp3)
                                                      Lever(F.PictureBox2, "OnDragEnter", e)
                                                      Return e.Effect
                                                  End Function))
        ' A .txt gets None, so the drop is refused before it happens.
        Assert.Equal(DragDropEffects.None, Executer(Function()
                                                       Dim e = Depot(texte)
                                                       Lever(F.PictureBox1, "OnDragEnter", e)
                                                       Return e.Effect
                                                   End Function))

        ' Dropping a video on PictureBox1 plays it and enables full screen and speed, unlike the
        ' mp3 opened from the menu.
        Executer(Sub() Lever(F.PictureBox1, "OnDragDrop", Depot(film)))
        Assert.Equal(film, Executer(Function() F.AxWindowsMediaPlayer1.URL))
        Assert.Equal(WMPPlayState.wmppsPlaying, Etat())
        Assert.True(Executer(Function() F.PleinToolStripMenuItem.Enabled AndAlso F.VitesseToolStripMenuItem.Enabled AndAlso Not F.PictureBox1.Visible))

        ' sur l'image de la musique (PictureBox2), un mp3 remplace la vidéo
        Executer(Sub() Lever(F.PictureBox2, "OnDragDrop", Depot(mp3)))
        Assert.Equal(mp3, Executer(Function() F.AxWindowsMediaPlayer1.URL))
        Assert.Equal("lecteur média: Chanson deposee", Executer(Function() F.Text))

        ' Dropping a .txt leaves the mp3 loaded and sets the balloon title, whose trailing space
        ' is part of the expected text.
        Executer(Sub() Lever(F.PictureBox2, "OnDragDrop", Depot(texte)))
        Assert.Equal(mp3, Executer(Function() F.AxWindowsMediaPlayer1.URL))
        Assert.Equal("Incompatible ", Executer(Function() F.NotifyIcon1.BalloonTipTitle))
    End Sub

    <Fact>
    Public Sub Pause_lecture_vitesse_et_stop_par_le_menu_et_les_boutons()
        Executer(Sub() Lever(F.PictureBox1, "OnDragDrop", Depot(Media("Film pause.mp4"))))
        Executer(Sub() F.PauseToolStripMenuItem.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPaused, Etat())
        ' When paused, PictureBox7 is shown, PictureBox4 is hidden and Play is enabled. Playing
        ' reverses all three, and clicking either picture switches to the other state.
        Assert.True(Executer(Function() F.PictureBox7.Visible AndAlso Not F.PictureBox4.Visible AndAlso F.PlayToolStripMenuItem1.Enabled))
        Executer(Sub() F.PlayToolStripMenuItem1.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPlaying, Etat())
        Assert.True(Executer(Function() F.PictureBox4.Visible AndAlso Not F.PictureBox7.Visible AndAlso Not F.PlayToolStripMenuItem1.Enabled))
        Cliquer(Executer(Function() F.PictureBox4))
        Assert.Equal(WMPPlayState.wmppsPaused, Etat())
        Cliquer(Executer(Function() F.PictureBox7))
        Assert.Equal(WMPPlayState.wmppsPlaying, Etat())
        Executer(Sub() F.AvanceRapiteToolStripMenuItem.PerformClick())
        Assert.Equal(WMPPlayState.wmppsScanForward, Etat())
        Executer(Sub() F.AvanceNormalToolStripMenuItem.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPlaying, Etat())
        ' Clicking PictureBox5 stops playback, clears the URL and shows PictureBox1 again.
        Executer(Sub() Lever(F.PictureBox5, "OnClick", EventArgs.Empty))
        Assert.Equal("", Executer(Function() F.AxWindowsMediaPlayer1.URL))
        Assert.True(Executer(Function() F.PictureBox1.Visible))
    End Sub

    <Fact>
    Public Sub Le_volume_par_le_menu_les_boutons_et_le_muet()
        ' ToolStripMenuItem51 sets 50. Button2 adds one point, so 50 becomes 51 in Label1.
        Executer(Sub() F.ToolStripMenuItem51.PerformClick())
        Assert.Equal(50, Executer(Function() F.AxWindowsMediaPlayer1.settings.volume))
        Assert.Equal("volume: 50%", Executer(Function() F.Label1.Text))
        Executer(Sub() F.Button2.PerformClick())
        Assert.Equal("volume: 51%", Executer(Function() F.Label1.Text))

        ' à 0 par le bouton -, l'indicateur muet s'affiche
        Executer(Sub() F.ToolStripMenuItem2.PerformClick())
        ' After ToolStripMenuItem2, Button1 brings the volume to 0%, and PictureBox8 then shows.
        Executer(Sub() F.Button1.PerformClick())
        Assert.Equal("volume: 0%", Executer(Function() F.Label1.Text))
        Assert.True(Executer(Function() F.PictureBox8.Visible))

        Executer(Sub() F.ToolStripMenuItem51.PerformClick())
        ' Mute from the menu also shows PictureBox8. Clicking it unmutes, hides it and leaves the
        ' volume at 1%.
        Executer(Sub() F.VolumeMuteToolStripMenuItem.PerformClick())
        Assert.True(Executer(Function() F.AxWindowsMediaPlayer1.settings.mute AndAlso F.PictureBox8.Visible))
        Cliquer(Executer(Function() F.PictureBox8))
        Assert.False(Executer(Function() F.AxWindowsMediaPlayer1.settings.mute OrElse F.PictureBox8.Visible))
        Assert.Equal("volume: 1%", Executer(Function() F.Label1.Text))
        ' Puts the volume back to 50 for the tests that follow.
        Executer(Sub() F.ToolStripMenuItem51.PerformClick())
    End Sub

    <Fact>
    Public Sub Aller_a_une_minute_par_le_menu_la_fenetre_et_la_barre()
        Executer(Sub() Lever(F.PictureBox1, "OnDragDrop", Depot(Media("Film aller.mp4"))))
        ' MiToolStripMenuItem2 jumps to 1800 s and HToolStripMenuItem to 3600 s. Each range allows
        ' two seconds of playback after the jump.
        Executer(Sub() F.MiToolStripMenuItem2.PerformClick())
        Assert.InRange(Position(), 1800, 1802)
        Executer(Sub() F.HToolStripMenuItem.PerformClick())
        Assert.InRange(Position(), 3600, 3602)

        ' la fenêtre Aller à: sans choix, un message; sinon heures et minutes
        Lancer(Sub() F.AllezÀToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.allerà.Visible))
        OublierMessages()
        ' With no hour or minute chosen, Button1 only shows a message.
        Executer(Sub() Fenetres.allerà.Button1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Vous devez sélectionner au moins une minute"))
        Executer(Sub()
                     ' Hours 1 and minutes 5 give 3600 + 300 = 3900 seconds.
                     Fenetres.allerà.ComboBox1.SelectedItem = "1"
                     Fenetres.allerà.ComboBox2.SelectedItem = "5"
                     Fenetres.allerà.Button1.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() Not Fenetres.allerà.Visible))
        Assert.InRange(Position(), 3900, 3902)

        ' la barre ramenée au début ramène la lecture au début
        Executer(Sub()
                     ' The seek runs from the OnScroll handler, raised here by Lever after Value
                     ' is set to 0.
                     F.GunaMetroTrackBar1.Value = 0
                     Lever(F.GunaMetroTrackBar1, "OnScroll", EventArgs.Empty)
                 End Sub)
        Assert.InRange(Position(), 0, 2)
    End Sub

    <Fact>
    Public Sub Le_plein_ecran_pour_une_video_seulement()
        Executer(Sub() Lever(F.PictureBox1, "OnDragDrop", Depot(Media("Film plein.mp4"))))
        ' Clicking PictureBox6 on a video turns on full screen and starts Timer1.
        Cliquer(Executer(Function() F.PictureBox6))
        Assert.True(Executer(Function() F.AxWindowsMediaPlayer1.fullScreen AndAlso F.Timer1.Enabled))
        ' Échap quitte le plein écran, et Timer1 s'arrête alors
        Executer(Sub() Lever(F, "OnKeyDown", New KeyEventArgs(Keys.Escape)))
        Assert.False(Executer(Function() F.AxWindowsMediaPlayer1.fullScreen))
        ' Timer1 stops after Escape, so the test polls instead of checking at once.
        Assert.True(Attendre(Function() Not F.Timer1.Enabled, 5))

        Executer(Sub() Lever(F.PictureBox2, "OnDragDrop", Depot(Media("Chanson plein.mp3"))))
        ' F11 with an mp3 loaded leaves full screen off.
        Executer(Sub() Lever(F, "OnKeyDown", New KeyEventArgs(Keys.F11)))
        Assert.False(Executer(Function() F.AxWindowsMediaPlayer1.fullScreen))
    End Sub

    <Fact>
    Public Sub Une_radio_choisie_se_lit_et_entre_dans_l_historique()
        ' la radio comme l'onglet radio des options l'écrit; la liste se remplit au démarrage
        Directory.CreateDirectory(variable.radio & "Radio essai")
        ' The first line of flux.txt is the stream address the radio plays.
        File.WriteAllText(variable.radio & "Radio essai/flux.txt", "http://127.0.0.1/radio/essai.mp3" & vbCrLf)
        Executer(Sub()
                     ' The item is added only when missing, so a list already filled at startup
                     ' gets no duplicate. Selecting the item is enough to start playback.
                     If Not F.ComboBox1.Items.Contains("Radio essai") Then F.ComboBox1.Items.Add("Radio essai")
                     F.ComboBox1.SelectedItem = "Radio essai"
                 End Sub)
        Assert.Equal("http://127.0.0.1/radio/essai.mp3", Executer(Function() F.AxWindowsMediaPlayer1.URL))
        Assert.Equal(WMPPlayState.wmppsPlaying, Etat())
        Assert.Equal("lecteur média: Radio essai", Executer(Function() F.Text))
        ' The radio's history entry is the last line, starting with its name and " : ".
        Assert.StartsWith("Radio essai : ", File.ReadAllLines(variable.historique).Last())
        Assert.True(Executer(Function() F.PauseToolStripMenuItem.Enabled AndAlso F.StopToolStripMenuItem.Enabled))
        Executer(Sub() F.StopToolStripMenuItem.PerformClick())
        Assert.Equal("", Executer(Function() F.AxWindowsMediaPlayer1.URL))
        ' Removes the item and the folder so later starts do not list this radio.
        Executer(Sub() F.ComboBox1.Items.Remove("Radio essai"))
        Directory.Delete(variable.radio & "Radio essai", True)
    End Sub

    <Fact>
    Public Sub Un_marqueur_ajoute_est_propose_a_la_reouverture_de_la_video()
        Dim film = Media("Film marque.mp4")
        ' The marker path is the marqueur folder, plus the base name, plus .txt.
        Dim marque = variable.marqueur & "Film marque.txt"
        RepondreFichier(film)
        Lancer(Sub() F.OuvrirUnFicherToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() F.AxWindowsMediaPlayer1.URL = film))
        ' MiToolStripMenuItem1 jumps to 20 minutes, which Form93 saves as "20:00" on the marker's
        ' first line.
        Executer(Sub() F.MiToolStripMenuItem1.PerformClick())
        Lancer(Sub() F.AjoutéUnMarqueurToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form93.Visible))
        Executer(Sub() Fenetres.Form93.Button1.PerformClick())
        Assert.Equal("20:00", File.ReadAllLines(marque)(0))
        Executer(Sub() F.StopToolStripMenuItem.PerformClick())

        ' Oui reprend au marqueur, qui est alors supprimé
        Lancer(Sub() Lever(F.PictureBox1, "OnDragDrop", Depot(film)))
        Assert.True(Attendre(Function() Fenetres.Form94.Visible))
        Assert.Equal("20:00", Executer(Function() Fenetres.Form94.Label2.Text))
        Executer(Sub() Fenetres.Form94.Button1.PerformClick())
        ' Waits until Form94 is no longer modal, meaning the question has been answered.
        Assert.True(Attendre(Function() Not Fenetres.Form94.Modal))
        Assert.Equal(film, Executer(Function() F.AxWindowsMediaPlayer1.URL))
        ' Yes resumes at the marker: 20:00 is 1200 seconds, plus up to two seconds of playback.
        Assert.InRange(Position(), 1200, 1202)
        Assert.False(File.Exists(marque))

        ' Non repart du début et supprime aussi le marqueur
        File.WriteAllLines(marque, {"05:00", "300"})
        Lancer(Sub() Lever(F.PictureBox1, "OnDragDrop", Depot(film)))
        Assert.True(Attendre(Function() Fenetres.Form94.Visible))
        Executer(Sub() Fenetres.Form94.Button2.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPlaying, Etat())
        Assert.InRange(Position(), 0, 2)
        Assert.False(File.Exists(marque))
    End Sub
End Class
