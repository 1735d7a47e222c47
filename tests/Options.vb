''' <summary>
''' La fenêtre des options (Form3), ouverte par Options > Ouvrir les options de Form1: ses réglages locaux,
''' les radios, les favoris et les marqueurs. Chaque test remet les fichiers de réglages tels qu'il les a trouvés.
''' </summary>
Public Class Options
    Implements IDisposable

    ''' <summary>
    ''' Maps each settings file path to the text it held when the test began; Dispose writes each
    ''' one back. Assigning through the indexer means a path listed twice is simply stored once, and
    ''' any missing file makes the constructor throw.
    ''' </summary>
    Private ReadOnly gardés As New Dictionary(Of String, String)
    ''' <summary>
    ''' ouverte is set before the menu click and cleared by the same Lancer lambda once PerformClick
    ''' returns. The tests treat that return as happening only when Form3 closes, so a false value
    ''' means the options window has gone.
    ''' </summary>
    Private ouverte As Boolean

    Public Sub New()
        Ecran.Demarrer()
        For Each f In Reglages()
            gardés(f) = File.ReadAllText(f)
        Next
    End Sub

    ''' <summary>
    ''' Dispose closes the window if it is still open and drops Form3, so the next test starts on a
    ''' new one. It stops Form1's player, which a favourite may have started, and then rewrites
    ''' every saved file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If ouverte Then Fermer()
        Executer(Sub()
                     Fenetres.Form3 = Nothing
                     Fenetres.Form1.AxWindowsMediaPlayer1.Ctlcontrols.stop()
                 End Sub)
        For Each f In gardés.Keys
            File.WriteAllText(f, gardés(f))
        Next
    End Sub

    ''' <summary>
    ''' The last two paths are fields of Form1, read through Executer like the other control state.
    ''' </summary>
    Private Function Reglages() As String()
        Return {variable.settings1, variable.settings2, variable.settings3, variable.settings4, variable.settings5, variable.setting,
                variable.notification, variable.théme, variable.couleur, variable.marqueurtemp, variable.musiquepar, variable.fichiermisauto,
                variable.fichiermisajourdev, variable.imgmusique, variable.ettt, variable.historique, variable.dosparamètres & "/autostop.txt",
                Executer(Function() Fenetres.Form1.settingseries), Executer(Function() Fenetres.Form1.settingfilm)}
    End Function

    ''' <summary>Ouvre les options comme l'utilisateur; nouvelle: comme au prochain démarrage (nouvelle fenêtre).</summary>
    Private Function Ouvrir(Optional nouvelle As Boolean = True, Optional onglet As String = Nothing) As lecteur_média.Form3
        ' With nouvelle, dropping Form3 makes the click build a new window that reads the files as
        ' at startup. With nouvelle set to False, the existing window is shown again, which is
        ' what the reopening tests need.
        If nouvelle Then Executer(Sub() Fenetres.Form3 = Nothing)
        ouverte = True
        Lancer(Sub()
                   Fenetres.Form1.OuvrirLesOptionToolStripMenuItem.PerformClick()
                   ouverte = False
               End Sub)
        Assert.True(Attendre(Function() Fenetres.Form3.Visible, 30), String.Join(" | ", Messages))
        Dim f3 = Executer(Function() Fenetres.Form3)
        ' onglet is a TabPages key, for example "TabPage20", so a test can start directly on a
        ' given tab.
        If onglet IsNot Nothing Then Executer(Sub() f3.ChromeTabcontrol1.SelectedTab = f3.ChromeTabcontrol1.TabPages(onglet))
        Return f3
    End Function

    Private Sub Fermer()
        Executer(Sub() Fenetres.Form3.Close())
        Assert.True(Attendre(Function() Not ouverte))
    End Sub

    Private Function Lignes(fichier As String) As String
        Return String.Join(",", File.ReadAllLines(fichier))
    End Function

    <Fact>
    Public Sub Les_options_s_ouvrent_remplies_des_fichiers_de_reglages()
        ' Worked mapping: the first line "80" appears as the checked CheckBox1 with ComboBox1
        ' showing 80, and the last line "15" appears as "15 minute". The autostop value "4"
        ' appears as "4 heurs".
        File.WriteAllLines(variable.settings1, {"80", "0", "0", "0", "1", "1", "15"})
        File.WriteAllLines(variable.settings2, {"30", "1", "0"})
        File.WriteAllLines(variable.settings5, {"3"})
        File.WriteAllLines(variable.setting, {"1"})
        File.WriteAllLines(variable.marqueurtemp, {"25"})
        File.WriteAllLines(variable.fichiermisajourdev, {"1"})
        File.WriteAllLines(variable.couleur, {"2"})
        File.WriteAllLines(variable.dosparamètres & "/autostop.txt", {"4"})
        File.WriteAllLines(Executer(Function() Fenetres.Form1.settingseries), {"2", "0"})
        File.WriteAllLines(variable.historique, {"clip : 01/02/2024 : 14:05:00"})
        ' sans fichier des notifications, l'interrupteur reste coupé; le minuteur du lecteur de playlist, qui lit
        ' aussi ce fichier, attend qu'il revienne
        Dim minuteur = Executer(Function() Fenetres.Form12.Timer1.Enabled)
        Executer(Sub() Fenetres.Form12.Timer1.Stop())
        File.Delete(variable.notification)
        Dim f3 = Ouvrir()
        ' The notification file is restored as soon as the window has read its settings, and
        ' before the timer's earlier state is put back, so the timer never runs while the file is
        ' missing.
        File.WriteAllText(variable.notification, gardés(variable.notification))
        Executer(Sub() Fenetres.Form12.Timer1.Enabled = minuteur)
        Executer(Sub()
                     Assert.True(f3.CheckBox1.Checked)
                     Assert.Equal("80", f3.ComboBox1.Text)
                     Assert.False(f3.GunaGoogleSwitch1.Checked)
                     Assert.True(f3.GunaGoogleSwitch3.Checked)
                     Assert.Equal("15 minute", f3.ComboBox14.SelectedItem)
                     Assert.Equal("30", f3.ComboBox7.Text)
                     Assert.True(f3.GunaGoogleSwitch9.Checked)
                     Assert.Equal("Arrêter l'ordinateur", f3.ComboBox4.SelectedItem)
                     Assert.True(f3.CheckBox13.Checked)
                     Assert.Equal("25 marqueur", f3.ComboBox18.SelectedItem)
                     Assert.Equal("Bêta", f3.ComboBox19.SelectedItem)
                     Assert.Equal(Drawing.Color.Blue, f3.GunaGoogleSwitch1.CheckedOnColor)
                     Assert.Equal("4 heurs", f3.ComboBox20.SelectedItem)
                     Assert.Equal("Verrouiller la session", f3.ComboBox17.SelectedItem)
                     Assert.False(f3.GunaGoogleSwitch17.Checked)
                     Assert.Equal({"clip : 01/02/2024 : 14:05:00"}, f3.ListBox2.Items.Cast(Of String))
                     Assert.False(f3.GunaGoogleSwitch5.Checked)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Changer_les_reglages_et_fermer_les_ecrit_et_le_prochain_demarrage_les_relit()
        Dim f3 = Ouvrir()
        Executer(Sub()
                     f3.GunaGoogleSwitch3.Checked = True
                     f3.GunaGoogleSwitch8.Checked = True
                     f3.ComboBox14.SelectedItem = "1 heurs "
                     f3.CheckBox1.Checked = True
                     f3.ComboBox1.SelectedItem = "80"
                     f3.CheckBox15.Checked = True
                     f3.ComboBox4.SelectedItem = "Verrouiller la session"
                     f3.ComboBox17.SelectedItem = "Arrêter l'ordinateur"
                     f3.ComboBox18.SelectedItem = "20 marqueur"
                     f3.ComboBox19.SelectedItem = "Bêta"
                     f3.GunaGoogleSwitch18.Checked = False
                 End Sub)
        Fermer()
        ' Choosing "1 heurs " stores 60 as the last line of settings1, in minutes. The two middle
        ' values are not checked, so \d accepts any digit there.
        Assert.Matches("^80,\d,\d,0,1,1,60$", Lignes(variable.settings1))
        Assert.StartsWith("50,", Lignes(variable.settings2))
        Assert.Equal("0", Lignes(variable.settings4))
        Assert.Equal("2", Lignes(variable.settings5))
        Assert.Equal("20", Lignes(variable.marqueurtemp))
        Assert.Equal("1", Lignes(variable.fichiermisajourdev))
        Assert.StartsWith("5,", Lignes(Executer(Function() Fenetres.Form1.settingseries)))
        Assert.Equal("0", Lignes(Executer(Function() Fenetres.Form1.settingfilm)))
        ' The default nouvelle opens a new window, so these assertions show the values read back
        ' from the files that were just written.
        f3 = Ouvrir()
        Executer(Sub()
                     Assert.True(f3.GunaGoogleSwitch3.Checked)
                     Assert.Equal("1 heurs ", f3.ComboBox14.SelectedItem)
                     Assert.Equal("80", f3.ComboBox1.Text)
                     Assert.Equal("50", f3.ComboBox7.Text)
                     Assert.Equal("Verrouiller la session", f3.ComboBox4.SelectedItem)
                     Assert.Equal("Arrêter l'ordinateur", f3.ComboBox17.SelectedItem)
                     Assert.Equal("20 marqueur", f3.ComboBox18.SelectedItem)
                     Assert.Equal("Bêta", f3.ComboBox19.SelectedItem)
                     Assert.False(f3.GunaGoogleSwitch18.Checked)
                     ' le marqueur automatique coupé désactive le choix de son temps
                     f3.GunaGoogleSwitch8.Checked = False
                     Assert.False(f3.ComboBox14.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Rouvrir_les_options_relit_les_listes_sans_doublon()
        ' The window is opened and closed once, and then the same instance is shown again. The
        ' exact item lists prove that reloading replaces the entries instead of appending
        ' duplicates.
        Ouvrir(onglet:="TabPage1")
        Fermer()
        ' The marker file is listed without its .txt extension, and Button2 only shows while at
        ' least one marker exists.
        File.WriteAllText(variable.marqueur & "repère.txt", "12")
        Try
            Dim f3 = Ouvrir(nouvelle:=False, onglet:="TabPage1")
            Executer(Sub()
                         Assert.Equal({"Part default", "Parcourir"}, f3.ComboBox15.Items.Cast(Of String))
                         Assert.Equal({"Part default", "Parcourir"}, f3.ComboBox16.Items.Cast(Of String))
                         Assert.Equal({"Clair", "Sombre"}, f3.ComboBox3.Items.Cast(Of String))
                         Assert.Equal({"repère"}, f3.ComboBox9.Items.Cast(Of String))
                         Assert.True(f3.Button2.Visible)
                     End Sub)
        Finally
            File.Delete(variable.marqueur & "repère.txt")
        End Try
    End Sub

    <Fact>
    Public Sub Une_radio_s_ajoute_se_teste_et_se_supprime()
        ' Button8 adds the radio. It creates a folder with the radio's name under variable.radio,
        ' holding flux.txt with the stream, and then lists the radio in both combo boxes.
        Dim f3 = Ouvrir(onglet:="TabPage20")
        Executer(Sub()
                     f3.TextBox1.Text = "Radio test"
                     f3.TextBox2.Text = "http://127.0.0.1/flux.mp3"
                     f3.Button8.PerformClick()
                 End Sub)
        Assert.Equal("http://127.0.0.1/flux.mp3", File.ReadAllLines(variable.radio & "Radio test/flux.txt")(0))
        Assert.Equal("La radio: Radio test a bien été ajouter", DernierMessage())
        Executer(Sub()
                     Assert.Contains("Radio test", f3.ComboBox5.Items.Cast(Of String))
                     f3.ComboBox6.SelectedItem = "Radio test"
                     Assert.Equal("URL / Flux: http://127.0.0.1/flux.mp3", f3.Label11.Text)
                 End Sub)
        ' Modifier ouvre Form85, qui change le flux de la radio choisie
        Lancer(Sub() f3.Button9.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form85.Visible))
        Executer(Sub()
                     Fenetres.Form85.TextBox1.Text = "http://127.0.0.1/autre.mp3"
                     Fenetres.Form85.Button1.PerformClick()
                 End Sub)
        ' The test waits for Form85 to hide before reading the file, which must now hold the new
        ' stream, and Label11 must show it as well.
        Assert.True(Attendre(Function() Not Fenetres.Form85.Visible))
        Assert.Equal("http://127.0.0.1/autre.mp3", File.ReadAllLines(variable.radio & "Radio test/flux.txt")(0))
        Executer(Sub()
                     Assert.Equal("URL / Flux: http://127.0.0.1/autre.mp3", f3.Label11.Text)
                     ' Button7 starts a listening test of TextBox2's stream and turns into a stop
                     ' button; the second click must leave the player stopped.
                     f3.TextBox2.Text = "http://127.0.0.1/flux.mp3"
                     f3.Button7.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() f3.Label6.Text = "Lecture en cours" AndAlso f3.Button7.Text = "Arrêter le teste de la radio"))
        Executer(Sub() f3.Button7.PerformClick())
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Executer(Function() f3.AxWindowsMediaPlayer1.playState))
        ' The Yes answer is prepared before Button10 asks to confirm the deletion.
        Repondre(DialogResult.Yes)
        Lancer(Sub() f3.Button10.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "La radio: Radio test a bien été supprimer"))
        Assert.False(Directory.Exists(variable.radio & "Radio test"))
        Assert.DoesNotContain("Radio test", Executer(Function() f3.ComboBox6.Items.Cast(Of String).ToList()))
    End Sub

    <Fact>
    Public Sub Une_radio_sans_nom_au_nom_interdit_ou_deja_creee_est_refusee()
        Dim f3 = Ouvrir(onglet:="TabPage20")
        Directory.CreateDirectory(variable.radio & "Existante")
        Try
            ' Each case pairs a rejected name with its exact message: an empty name, a name
            ' containing a forbidden character, and a radio that already exists.
            For Each cas In {New String() {"", "Merci d'entrer un nom"}, New String() {"a/b", "Les caractères /\ : * <> | """" et ? sont interdit"},
                             New String() {"Existante", "La radio: Existante est déjà créer"}}
                Executer(Sub()
                             f3.TextBox1.Text = cas(0)
                             f3.TextBox2.Text = "http://127.0.0.1/flux.mp3"
                             f3.Button8.PerformClick()
                         End Sub)
                Assert.Equal(cas(1), DernierMessage())
            Next
            ' The rejected name "a/b" must not have created even its first path segment.
            Assert.False(Directory.Exists(variable.radio & "a"))
        Finally
            Directory.Delete(variable.radio & "Existante")
        End Try
    End Sub

    <Fact>
    Public Sub Un_favori_se_lit_dans_le_lecteur_et_garde_l_historique()
        ' An empty media file is enough, because the test only checks the URL handed to Form1's
        ' player. Form1's history list is captured first so it can be put back in Finally.
        Dim media = Path.Combine(Path.GetTempPath(), "favori clip.mp4")
        File.WriteAllText(media, "")
        Directory.CreateDirectory(variable.Favoris1 & "Mon favori")
        File.WriteAllLines(variable.Favoris1 & "Mon favori/flux.txt", {media})
        Dim historique = Executer(Function() Fenetres.Form1.ListBox1.Items.Cast(Of Object).Select(Function(l) l.ToString()).ToList())
        Try
            Dim f3 = Ouvrir(onglet:="TabPage17")
            Executer(Sub()
                         Assert.False(f3.Button5.Enabled)
                         f3.ListBox1.SelectedItem = "Mon favori"
                         Assert.True(f3.Button5.Enabled AndAlso f3.ContextMenuStrip1.Enabled)
                         f3.Button1.PerformClick()
                     End Sub)
            ' Playing a favourite closes the options window. The history file must keep the
            ' earlier lines in order and end with a line that starts with the file name without
            ' its extension.
            Assert.True(Attendre(Function() Not ouverte))
            Assert.Equal(media, Executer(Function() Fenetres.Form1.AxWindowsMediaPlayer1.URL))
            Dim lignes = File.ReadAllLines(variable.historique)
            Assert.Equal(historique, lignes.Take(historique.Count))
            Assert.StartsWith("favori clip : ", lignes.Last())
        Finally
            Executer(Sub()
                         Fenetres.Form1.ListBox1.Items.Clear()
                         Fenetres.Form1.ListBox1.Items.AddRange(historique.ToArray())
                     End Sub)
            Directory.Delete(variable.Favoris1 & "Mon favori", True)
            File.Delete(media)
        End Try
    End Sub

    <Fact>
    Public Sub Un_favori_se_supprime_et_tout_supprimer_vide_la_liste()
        For Each nom In {"Un", "Deux", "Trois"}
            Directory.CreateDirectory(variable.Favoris1 & nom)
            File.WriteAllLines(variable.Favoris1 & nom & "/flux.txt", {"/tmp/" & nom & ".mp3"})
        Next
        Try
            Dim f3 = Ouvrir(onglet:="TabPage17")
            ' sans favori choisi, le menu du clic droit ne s'ouvre pas
            Executer(Sub() f3.ContextMenuStrip1.Show(f3.ListBox1, 5, 5))
            Assert.False(Executer(Function() f3.ContextMenuStrip1.Visible))
            ' Button5 deletes both the selected favourite's folder and its list entry.
            Executer(Sub() f3.ListBox1.SelectedItem = "Un")
            Lancer(Sub() f3.Button5.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le Favori: Un a bien été supprimer"))
            Assert.False(Directory.Exists(variable.Favoris1 & "Un"))
            Assert.Equal({"Deux", "Trois"}, Executer(Function() f3.ListBox1.Items.Cast(Of String).OrderBy(Function(n) n).ToList()))
            ' « Tout supprimer » du clic droit ôte le favori choisi de la liste: il n'en reste aucun de choisi
            Executer(Sub()
                         f3.ListBox1.SelectedItem = "Deux"
                         f3.ToutSupprimerToolStripMenuItem.PerformClick()
                     End Sub)
            Lancer(Sub() f3.Button5.PerformClick())
            ' After the selected favourite is removed from the list, Button5 reports that none was
            ' found and deletes nothing, so the folder for Trois remains.
            Assert.True(Attendre(Function() DernierMessage() = "Aucun Favori a été trouvez"))
            Assert.True(Directory.Exists(variable.Favoris1 & "Trois"))
            ' Button3 empties the list. The folders for Deux and Trois are still on disk, which is
            ' why Finally deletes them along with variable.Favoris2.
            Executer(Sub() f3.Button3.PerformClick())
            Assert.Empty(Executer(Function() f3.ListBox1.Items.Cast(Of String).ToList()))
        Finally
            Directory.Delete(variable.Favoris1 & "Deux", True)
            Directory.Delete(variable.Favoris1 & "Trois", True)
            File.Delete(variable.Favoris2)
        End Try
    End Sub

    <Fact>
    Public Sub Un_marqueur_se_supprime_et_ses_boutons_se_cachent_quand_il_n_en_reste_plus()
        File.WriteAllText(variable.marqueur & "m1.txt", "1")
        File.WriteAllText(variable.marqueur & "m2.txt", "2")
        Dim f3 = Ouvrir(onglet:="TabPage1")
        ' With no marker selected, Button2 only warns, and Button24 stays visible while markers
        ' exist.
        Lancer(Sub() f3.Button2.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Merci de sélectionnez un marqueur"))
        Assert.True(Executer(Function() f3.Button24.Visible))
        For Each nom In {"m1", "m2"}
            Executer(Sub() f3.ComboBox9.SelectedItem = nom)
            Lancer(Sub() f3.Button2.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le marqueur: " & nom & " a bien été supprimer"))
            Assert.False(File.Exists(variable.marqueur & nom & ".txt"))
        Next
        ' Once the last marker is deleted, both marker buttons hide.
        Executer(Sub()
                     Assert.False(f3.Button24.Visible)
                     Assert.False(f3.Button2.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Reinitialiser_les_parametres_reecrit_settings1_et_les_options_se_rouvrent()
        ' settings1 starts with values that differ from the reset ones, so the rewrite is visible.
        File.WriteAllLines(variable.settings1, {"80", "0", "1", "0", "1", "0", "30"})
        Dim f3 = Ouvrir(onglet:="TabPage6")
        Executer(Sub()
                     f3.ChromeTabcontrol2.SelectedTab = f3.TabPage21
                     f3.ChromeButton2.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() Not ouverte))
        ' The reset writes fixed values and closes the window. On reopening, the first value 0
        ' leaves CheckBox1 unchecked and the last value 5 shows as "5 minute".
        Assert.Equal("0,1,0,0,0,1,5", Lignes(variable.settings1))
        f3 = Ouvrir(nouvelle:=False)
        Executer(Sub()
                     Assert.False(f3.CheckBox1.Checked)
                     Assert.True(f3.GunaGoogleSwitch8.Checked)
                     Assert.Equal("5 minute", f3.ComboBox14.SelectedItem)
                 End Sub)
    End Sub

    <Fact>
    Public Sub L_arret_automatique_s_enregistre_et_regle_le_lecteur()
        Dim f3 = Ouvrir(onglet:="TabPage13")
        ' Each case gives the combo text, the expected file content and Form1.min: "2 heurs"
        ' stores 2 and sets 120 minutes, while "Désactivée" stores 0 and sets -1.
        For Each cas In {New Object() {"2 heurs", "2", 120}, New Object() {"Désactivée", "0", -1}}
            Executer(Sub() f3.ComboBox20.SelectedItem = cas(0))
            Lancer(Sub() f3.Button48.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "L'arrêt automatique a bien été enregistrer"))
            ' Both rounds show the same text, so messages are cleared to keep the second wait from
            ' being satisfied by the first round's message.
            OublierMessages()
            Assert.Equal(cas(1), Lignes(variable.dosparamètres & "/autostop.txt"))
            Assert.Equal(cas(2), CInt(Executer(Function() Fenetres.Form1.min)))
        Next
    End Sub

    <Fact>
    Public Sub Rechercher_une_mise_a_jour_dit_que_le_lecteur_est_a_jour()
        Dim f3 = Ouvrir(onglet:="TabPage16")
        Dim fini = False
        ' fini is set only after PerformClick returns, so the check on Messages runs after the
        ' whole update check has finished.
        Lancer(Sub()
                   f3.ChromeTabcontrol3.SelectedTab = f3.TabPage27
                   f3.ChromeButton1.PerformClick()
                   fini = True
               End Sub)
        Assert.True(Attendre(Function() fini))
        Assert.Contains("Le lecteur est à jour version: 1.9.5", Messages)
    End Sub
End Class
