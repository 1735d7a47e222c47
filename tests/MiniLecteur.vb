Imports WMPLib

''' <summary>
''' Le mini lecteur (Form8), ouvert depuis Form1 par Fichier > Lancer > Lancer le mini lecteur, et ses
''' fenêtres: Aller à (Form19), options (Form9), favoris (Form90, Form91), informations (Form68, Form54–57, Form87).
''' </summary>
Public Class MiniLecteur
    Implements IDisposable
    ''' <summary>
    ''' Tests open the mini player from Form1, drive its menus, buttons, radio list and side
    ''' dialogs, then read back its player state, title and data files. Every test calls Ouvrir,
    ''' acts inside Try and calls Quitter in Finally, so Form1 is shown again even after a failed
    ''' assert. The constructor and Dispose bracket each test: they create and then delete a custom
    ''' radio folder and an mp3 file. Tests that change settings1, settings2 or notification save
    ''' the file first and write it back in Finally. Several tests end by checking that Messages is
    ''' empty. These fields are per instance, and xUnit creates one instance per test.
    ''' </summary>
    Private ReadOnly dossier As String = Path.Combine(Path.GetTempPath(), "mini lecteur")
    Private ReadOnly mp3 As String = Path.Combine(dossier, "chanson.mp3")
    Private ReadOnly maRadio As String = variable.radio & "Radio test"

    Public Sub New()
        Ecran.Demarrer()
        ' la radio personnalisée existe avant la première ouverture du mini lecteur, qui remplit sa liste
        CreerMaRadio()
        Directory.CreateDirectory(dossier)
        ' New Byte(99) makes a 100-byte file of zeros under the mp3 name.
        File.WriteAllBytes(mp3, New Byte(99) {})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both deletions are recursive and remove what the constructor created.
        Directory.Delete(maRadio, True)
        Directory.Delete(dossier, True)
    End Sub

    ''' <summary>Ouvre le mini lecteur depuis Form1; chaque test le quitte par Fichier > Quitter le mini lecteur.</summary>
    Private Sub Ouvrir()
        ' The Form1 menu opens Form8 and hides Form1 while it is open, as the first test checks.
        Executer(Sub() Fenetres.Form1.LançerLeMiniLecteurToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form8.Visible))
    End Sub

    Private Sub Quitter()
        Executer(Sub()
                     ' Stop runs before quitting, so the mini player closes with no media loaded.
                     Fenetres.Form8.StopToolStripMenuItem.PerformClick()
                     Fenetres.Form8.QuitteLeMiniLecteurToolStripMenuItem.PerformClick()
                 End Sub)
    End Sub

    Private Function État() As WMPPlayState
        Return Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.playState)
    End Function

    Private Sub LireLeMp3()
        ' The file answer is given before the click that asks for a music file. The helper then
        ' polls until playback has started.
        RepondreFichier(mp3)
        Lancer(Sub() Fenetres.Form8.OuvrirUneMusiqueToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form8.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying))
    End Sub

    Private Sub Espace()
        Executer(Sub()
                     Dim lecteur = Fenetres.Form8.AxWindowsMediaPlayer1
                     ' 0x100 is WM_KEYDOWN, with the key code in wParam, addressed to the player
                     ' control's handle.
                     Dim touche = Message.Create(lecteur.Handle, &H100, New IntPtr(Keys.Space), IntPtr.Zero)
                     ' WndProc is protected, so it is found by reflection on Control and invoked
                     ' on the player control, as if the key had come from the window system.
                     GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lecteur, {touche})
                 End Sub)
    End Sub

    Private Sub CreerMaRadio()
        Directory.CreateDirectory(maRadio)
        ' The first line of flux.txt is the stream address the radio list plays.
        File.WriteAllText(maRadio & "/flux.txt", "http://127.0.0.1/radio.mp3" & vbCrLf)
        ' A 4×4 PNG gives the radio a picture, which Form87 later shows.
        Using photo As New System.Drawing.Bitmap(4, 4)
            photo.Save(maRadio & "/photo.png", System.Drawing.Imaging.ImageFormat.Png)
        End Using
    End Sub

    <Fact>
    Public Sub Le_mini_lecteur_lit_un_mp3_met_en_pause_et_arrete()
        OublierMessages()
        Ouvrir()
        Try
            ' Form1 is hidden as long as the mini player is open.
            Assert.False(Executer(Function() Fenetres.Form1.Visible))
            LireLeMp3()
            ' A file's title is "Mini lecteur: " plus its base name, so chanson.mp3 gives "Mini
            ' lecteur: chanson".
            Assert.Equal("Mini lecteur: chanson", Executer(Function() Fenetres.Form8.Text))
            Assert.Contains("chanson : ", File.ReadAllText(variable.historique))
            Executer(Sub() Fenetres.Form8.PauseToolStripMenuItem.PerformClick())
            Assert.Equal(WMPPlayState.wmppsPaused, État())
            Assert.True(Executer(Function() Fenetres.Form8.PlayToolStripMenuItem.Enabled))
            Executer(Sub() Fenetres.Form8.PlayToolStripMenuItem.PerformClick())
            Assert.Equal(WMPPlayState.wmppsPlaying, État())
            ' la barre d'espace, reçue par le lecteur qui a le focus, passe d'abord par la fenêtre (KeyPreview)
            Espace()
            Assert.Equal(WMPPlayState.wmppsPaused, État())
            Espace()
            Assert.Equal(WMPPlayState.wmppsPlaying, État())
            ' Information du média: le nom et le type du fichier
            Lancer(Sub() Fenetres.Form8.InformationDuMédiaToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form68.Visible))
            ' Label2 holds the base name and Label6 the extension without its dot.
            Assert.Equal("chanson mp3", Executer(Function() Fenetres.Form68.Label2.Text & " " & Fenetres.Form68.Label6.Text))
            Executer(Sub() Fenetres.Form68.Close())
            Executer(Sub() Fenetres.Form8.StopToolStripMenuItem.PerformClick())
            Assert.Equal(WMPPlayState.wmppsStopped, État())
            ' Stop clears the URL and brings the title back to "Mini lecteur".
            Assert.Equal("", Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.URL))
            Assert.Equal("Mini lecteur", Executer(Function() Fenetres.Form8.Text))
        Finally
            Quitter()
        End Try
        ' Once Quitter has run, Form1 shows again. An empty join means no message box appeared
        ' during the whole test.
        Assert.True(Executer(Function() Fenetres.Form1.Visible))
        Assert.Equal("", String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub Le_mini_lecteur_joue_une_radio_de_la_liste_et_une_radio_personnalisee()
        OublierMessages()
        Ouvrir()
        Try
            ' Selecting a listed station starts it. Its title uses the "lecteur média: " prefix,
            ' not the "Mini lecteur: " prefix used for files.
            Executer(Sub() Fenetres.Form8.ComboBox1.SelectedItem = "RMC")
            Assert.Equal("http://audio.bfmtv.com/rmcradio_128.mp3", Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.URL))
            Assert.Equal(WMPPlayState.wmppsPlaying, État())
            Assert.Equal("lecteur média: RMC", Executer(Function() Fenetres.Form8.Text))
            Assert.Contains("RMC : ", File.ReadAllText(variable.historique))
            ' The custom radio plays the address from the flux.txt written by CreerMaRadio.
            Executer(Sub() Fenetres.Form8.ComboBox1.SelectedItem = "Radio test")
            Assert.Equal("http://127.0.0.1/radio.mp3", Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.URL))
            Assert.Equal("lecteur média: Radio test", Executer(Function() Fenetres.Form8.Text))
        Finally
            Quitter()
        End Try
        Assert.Equal("", String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub Sans_notification_le_mini_lecteur_lit_un_mp3_et_les_radios()
        OublierMessages()
        Dim avant = File.ReadAllText(variable.notification)
        ' Writing 0 turns notifications off for this test. The saved content is written back in
        ' Finally, after quitting.
        File.WriteAllText(variable.notification, "0" & vbCrLf)
        Ouvrir()
        Try
            LireLeMp3()
            Assert.Equal("Mini lecteur: chanson", Executer(Function() Fenetres.Form8.Text))
            ' The last station is the custom radio, so the URL checked after the loop is its
            ' flux.txt address.
            For Each station In {"Chérie", "Radio test"}
                Executer(Sub() Fenetres.Form8.ComboBox1.SelectedItem = station)
                Assert.Equal("lecteur média: " & station, Executer(Function() Fenetres.Form8.Text))
                Assert.Equal(WMPPlayState.wmppsPlaying, État())
            Next
            Assert.Equal("http://127.0.0.1/radio.mp3", Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.URL))
        Finally
            Quitter()
            File.WriteAllText(variable.notification, avant)
        End Try
        Assert.Equal("", String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub Le_volume_se_regle_par_le_menu_et_les_boutons()
        Ouvrir()
        Try
            ' ToolStripMenuItem37 sets 35%, and Button2 adds one point to give 36%.
            Executer(Sub() Fenetres.Form8.ToolStripMenuItem37.PerformClick())
            Assert.Equal("volume: 35%", Executer(Function() Fenetres.Form8.Label1.Text))
            Executer(Sub() Fenetres.Form8.Button2.PerformClick())
            Assert.Equal("volume: 36%", Executer(Function() Fenetres.Form8.Label1.Text))
            ' à 0 l'icône muet apparaît, et disparaît dès que le volume remonte
            Executer(Sub() Fenetres.Form8.ToolStripMenuItem3.PerformClick())
            ' After ToolStripMenuItem3, Button1 brings the volume to 0%, which shows PictureBox5.
            Executer(Sub() Fenetres.Form8.Button1.PerformClick())
            Assert.Equal("volume: 0%", Executer(Function() Fenetres.Form8.Label1.Text))
            Assert.True(Executer(Function() Fenetres.Form8.PictureBox5.Visible))
            Executer(Sub() Fenetres.Form8.Button2.PerformClick())
            Assert.False(Executer(Function() Fenetres.Form8.PictureBox5.Visible))
            Executer(Sub() Fenetres.Form8.VolumeMuteToolStripMenuItem.PerformClick())
            Assert.True(Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.settings.mute AndAlso Fenetres.Form8.PictureBox5.Visible))
            ' un clic sur l'icône muet rend le son, à 1 %
            Cliquer(Executer(Function() Fenetres.Form8.PictureBox5))
            Assert.False(Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.settings.mute OrElse Fenetres.Form8.PictureBox5.Visible))
            Assert.Equal("volume: 1%", Executer(Function() Fenetres.Form8.Label1.Text))
        Finally
            ' ToolStripMenuItem52 runs before Quitter, so the volume is reset even when an assert
            ' fails.
            Executer(Sub() Fenetres.Form8.ToolStripMenuItem52.PerformClick())
            Quitter()
        End Try
    End Sub

    <Fact>
    Public Sub Aller_a_place_la_lecture_au_temps_choisi()
        OublierMessages()
        Ouvrir()
        Try
            LireLeMp3()
            ' Pausing first keeps the position still, so the exact comparisons below can hold.
            Executer(Sub() Fenetres.Form8.PauseToolStripMenuItem.PerformClick())
            ' MinutesToolStripMenuItem moves playback to 600 seconds, ten minutes.
            Executer(Sub() Fenetres.Form8.MinutesToolStripMenuItem.PerformClick())
            Assert.Equal(600.0, Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition))
            Lancer(Sub() Fenetres.Form8.AllerÀToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form19.Visible))
            ' sans rien de choisi, la fenêtre le dit et reste ouverte
            Lancer(Sub() Fenetres.Form19.Button1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Vous devez sélectionner au moins une minute"))
            Assert.True(Executer(Function() Fenetres.Form19.Visible))
            ' Hour 1 and minutes 30 give 3600 + 1800 = 5400 seconds.
            Executer(Sub() Fenetres.Form19.ComboBox1.SelectedItem = "1")
            Executer(Sub() Fenetres.Form19.ComboBox2.SelectedItem = "30")
            Executer(Sub() Fenetres.Form19.Button1.PerformClick())
            Assert.True(Attendre(Function() Not Fenetres.Form19.Visible))
            Assert.Equal(5400.0, Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition))
        Finally
            Quitter()
        End Try
    End Sub

    <Fact>
    Public Sub Les_options_ecrivent_settings2_que_la_prochaine_ouverture_lit()
        OublierMessages()
        Dim avant = File.ReadAllText(variable.settings2)
        Ouvrir()
        Try
            Lancer(Sub() Fenetres.Form8.OurirLeOptionToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form9.Visible))
            ' Before any change, CheckBox1 starts unchecked and CheckBox3 checked.
            Assert.True(Executer(Function() Not Fenetres.Form9.CheckBox1.Checked AndAlso Fenetres.Form9.CheckBox3.Checked))
            Executer(Sub()
                         Fenetres.Form9.CheckBox1.Checked = True
                         Fenetres.Form9.NumericUpDown1.Value = 35
                         Fenetres.Form9.CheckBox2.Checked = True
                         Fenetres.Form9.CheckBox3.Checked = False
                     End Sub)
            ' Lancer is used because saving ends with a message box saying the options apply at
            ' the next launch.
            Lancer(Sub() Fenetres.Form9.Button1.PerformClick())
            Assert.True(Attendre(Function() Not Fenetres.Form9.Visible))
            Assert.Equal("Les options seront appliquées au prochain lancement du lecteur média", DernierMessage())
            ' settings2 holds three lines: 35 from NumericUpDown1, then "1" and "0".
            Assert.Equal({"35", "1", "0"}, File.ReadAllLines(variable.settings2))
            ' le prochain lancement du lecteur ouvre un nouveau mini lecteur
            Dim suivant = Executer(Function() New lecteur_média.Form8())
            Try
                Executer(Sub() suivant.Show())
                Assert.Equal("volume: 35%", Executer(Function() suivant.Label1.Text))
                Assert.True(Executer(Function() suivant.TopMost AndAlso Not suivant.ComboBox1.Visible))
            Finally
                ' Only this extra form is disposed. Quitter afterwards still acts on
                ' Fenetres.Form8.
                Executer(Sub() suivant.Dispose())
            End Try
        Finally
            Quitter()
            File.WriteAllText(variable.settings2, avant)
        End Try
    End Sub

    <Fact>
    Public Sub Un_favori_enregistre_se_rejoue_depuis_la_liste()
        OublierMessages()
        Ouvrir()
        Try
            LireLeMp3()
            Lancer(Sub() Fenetres.Form8.AjoutterAuFavorisToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form90.Visible))
            ' Saving ends with a message, so the wait also requires Messages to be non-empty.
            Lancer(Sub() Fenetres.Form90.Button1.PerformClick())
            Assert.True(Attendre(Function() Not Fenetres.Form90.Visible AndAlso Messages.Count > 0))
            ' A favorite is a folder under Favoris1 named after the file's base name, and its
            ' flux.txt holds the file path on the first line.
            Assert.Equal(mp3, File.ReadAllLines(variable.Favoris1 & "chanson/flux.txt")(0))
            Executer(Sub() Fenetres.Form8.StopToolStripMenuItem.PerformClick())
            ' rien ne joue: pas de favori à ajouter
            Lancer(Sub() Fenetres.Form8.AjoutterAuFavorisToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Vous n'avez rien lancer sur le lecteur"))
            Lancer(Sub() Fenetres.Form8.AfficherLesFavorisToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() Fenetres.Form91.Visible))
            ' sans favori choisi, rien n'est joué
            Lancer(Sub() Fenetres.Form91.Button1.PerformClick())
            ' Button1 with no list selection only shows a message, and Form91 stays open.
            Assert.True(Attendre(Function() DernierMessage() = "Aucun Favori a été sélectionner"))
            Executer(Sub() Fenetres.Form91.ListBox1.SelectedItem = "chanson")
            Executer(Sub() Fenetres.Form91.Button1.PerformClick())
            Assert.True(Attendre(Function() Not Fenetres.Form91.Visible))
            Assert.Equal(mp3, Executer(Function() Fenetres.Form8.AxWindowsMediaPlayer1.URL))
            Assert.Equal(WMPPlayState.wmppsPlaying, État())
            Assert.Equal("Mini lecteur: chanson", Executer(Function() Fenetres.Form8.Text))
        Finally
            Quitter()
            ' The folder may be missing if the test failed before saving, hence the Exists check.
            If Directory.Exists(variable.Favoris1 & "chanson") Then Directory.Delete(variable.Favoris1 & "chanson", True)
        End Try
    End Sub

    <Fact>
    Public Sub Information_du_media_montre_la_fiche_de_la_radio()
        OublierMessages()
        Ouvrir()
        Try
            ' Each station maps to a function, not a form, so Fenetres is read again at every step
            ' instead of keeping one instance.
            Dim fiches As New Dictionary(Of String, Func(Of Form)) From {
                {"RFM", Function() Fenetres.Form54}, {"RMC", Function() Fenetres.Form55},
                {"Chérie", Function() Fenetres.Form56}, {"Nostalgie France", Function() Fenetres.Form57}}
            For Each station In fiches
                Executer(Sub() Fenetres.Form8.ComboBox1.SelectedItem = station.Key)
                Lancer(Sub() Fenetres.Form8.InformationDuMédiaToolStripMenuItem.PerformClick())
                Assert.True(Attendre(Function() station.Value.Invoke().Visible), station.Key)
                ' The sheets are typed as Form here, so their controls are looked up by name.
                Assert.Equal(station.Key, Executer(Function() station.Value.Invoke().Controls("Label2").Text))
                Executer(Sub() CType(station.Value.Invoke().Controls("Button1"), Button).PerformClick())
                ' Closing a station's sheet with Button1 also leaves Form68 hidden.
                Assert.True(Attendre(Function() Not Fenetres.Form68.Visible AndAlso Not station.Value.Invoke().Visible))
            Next
            Executer(Sub() Fenetres.Form8.ComboBox1.SelectedItem = "Radio test")
            Lancer(Sub() Fenetres.Form8.InformationDuMédiaToolStripMenuItem.PerformClick())
            ' The custom radio opens Form87 instead of a station sheet, showing its name and the
            ' picture from photo.png.
            Assert.True(Attendre(Function() Fenetres.Form87.Visible))
            Assert.Equal("Radio test", Executer(Function() Fenetres.Form87.Label2.Text))
            Assert.NotNull(Executer(Function() Fenetres.Form87.PictureBox1.Image))
            Executer(Sub() Fenetres.Form87.Close())
            Assert.True(Attendre(Function() Not Fenetres.Form68.Visible))
        Finally
            Quitter()
        End Try
        Assert.Equal("", String.Join(" | ", Messages))
    End Sub

    ''' <summary>Tout quitter ferme le lecteur (End): seuls les refus se testent ici.</summary>
    <Fact>
    Public Sub Tout_quitter_refuse_pendant_une_sauvegarde_et_sur_Non()
        OublierMessages()
        Dim avant = File.ReadAllLines(variable.settings1)
        Ouvrir()
        Try
            ' With BCstart at 1, Tout quitter only shows the save-in-progress message. It is set
            ' back to 0 before the next step and again in Finally.
            variable.BCstart = 1
            Lancer(Sub() Fenetres.Form8.ToutQuiterToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Une sauvegarde est en cours merci de patienter..."))
            variable.BCstart = 0
            Dim demande = avant.ToArray()
            ' The fifth line set to "1" makes Tout quitter ask first. Form8 is still visible after
            ' the question.
            demande(4) = "1"
            File.WriteAllLines(variable.settings1, demande)
            Lancer(Sub() Fenetres.Form8.ToutQuiterToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Voulez-vous vraiment quitter ?"))
            Assert.True(Executer(Function() Fenetres.Form8.Visible))
        Finally
            variable.BCstart = 0
            File.WriteAllLines(variable.settings1, avant)
            ' Settings are restored before Quitter, so closing the mini player runs with the
            ' original file.
            Quitter()
        End Try
    End Sub
End Class
