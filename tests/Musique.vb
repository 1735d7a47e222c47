Imports WMPLib

''' <summary>
''' La musique en streaming (Form25), ouverte depuis le menu Streaming de Form1, sur les serveurs locaux.
''' </summary>
Public Class Musique
    ''' <summary>
    ''' The server root comes from the LECTEUR_SERVEUR environment variable. If it is unset, serveur
    ''' is Nothing and Path.Combine in the next field throws ArgumentNullException while the
    ''' instance is built, so every test here fails before it starts.
    ''' </summary>
    Private ReadOnly serveur As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR")
    ''' <summary>
    ''' arbre is the tree the local server serves. The tests read and rewrite files under it
    ''' (Musique/Autre, Musique/find, Utilisateur, app) to check what the form did on disk.
    ''' </summary>
    Private ReadOnly arbre As String = Path.Combine(serveur, "arbre")
    Private Const titre As String = "Chanson une"
    ''' <summary>
    ''' The URL follows the server layout Musique/Autre/&lt;titre&gt;/&lt;titre&gt;.mp3, the same
    ''' file that the download and upload tests read under arbre.
    ''' </summary>
    Private Const adresse As String = "http://127.0.0.1/Musique/Autre/Chanson une/Chanson une.mp3"

    ''' <summary>
    ''' xUnit builds a new instance of the class for every Fact, so Ecran.Demarrer runs before each
    ''' test here.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
    End Sub

    ''' <summary>
    ''' Messages are cleared first, so that a failed wait reports only what this opening produced.
    ''' The menu click goes through Lancer, then the test waits for Form25 to show before returning
    ''' that instance to the caller.
    ''' </summary>
    Private Function Ouvrir() As lecteur_média.Form25
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.MusiqueStreamingToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form25.Visible), String.Join(" | ", Messages))
        Return Executer(Function() Fenetres.Form25)
    End Function

    ' Retour à Form1 par le menu; la fenêtre cachée est jetée pour que la prochaine ouverture la recharge.
    Private Sub Fermer()
        Executer(Sub() Fenetres.Form25.QuitterMusiqueStreamingToolStripMenuItem.PerformClick())
        ' Quitting through the menu must bring Form1 back; this is what proves the streaming
        ' window handed control back.
        Assert.True(Executer(Function() Fenetres.Form1.Visible))
        Executer(Sub() Fenetres.Form25 = Nothing)
    End Sub

    ''' <summary>
    ''' Selecting the item alone is not taken as starting playback; the click on the list does that.
    ''' The wait on wmppsPlaying means that later pause and stop assertions always start from a
    ''' playing player.
    ''' </summary>
    Private Sub Jouer(f As lecteur_média.Form25, liste As ListBox, nom As String)
        Executer(Sub() liste.SelectedItem = nom)
        Cliquer(liste)
        Assert.True(Attendre(Function() f.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying))
    End Sub

    ' L'arbre du serveur est gardé de côté puis remis, pour les tests qui le modifient.
    Private Function Sauver() As String
        ' The copy goes to a fresh random temp folder. Restaurer consumes it by moving it back, so
        ' each copy can be restored only once.
        Dim copie = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        FileIO.FileSystem.CopyDirectory(arbre, copie)
        Return copie
    End Function

    Private Sub Restaurer(copie As String)
        ' The tree is deleted first because FileIO.FileSystem.MoveDirectory without overwrite
        ' throws when the target folder already exists.
        Directory.Delete(arbre, True)
        FileIO.FileSystem.MoveDirectory(copie, arbre)
    End Sub

    ' alice (administratrice) se connecte par l'onglet compte des paramètres (Form3).
    <Fact>
    Public Sub Le_streaming_liste_les_genres_joue_met_en_pause_et_arrete()
        Dim f = Ouvrir()
        Try
            ' With no account, the first list holds exactly the one seeded title. Summing the
            ' counts of ListBox2 and ListBox7 checks that both lists are empty in a single call.
            Assert.Equal({titre}, Executer(Function() f.ListBox1.Items.Cast(Of String).ToArray()))
            Assert.Equal(0, Executer(Function() f.ListBox2.Items.Count + f.ListBox7.Items.Count))
            ' sans compte: ni mise en ligne ni suppression
            Assert.False(Executer(Function() f.MisEnLigneToolStripMenuItem.Available Or f.SupprimerToolStripMenuItem.Available))
            ' The three picture boxes act as the transport buttons: PictureBox2 pauses,
            ' PictureBox1 resumes and PictureBox3 stops, as the asserted play states show.
            Jouer(f, f.ListBox1, titre)
            Assert.Equal(adresse, Executer(Function() f.AxWindowsMediaPlayer1.URL))
            Cliquer(f.PictureBox2)
            Assert.Equal(WMPPlayState.wmppsPaused, Executer(Function() f.AxWindowsMediaPlayer1.playState))
            Cliquer(f.PictureBox1)
            Assert.Equal(WMPPlayState.wmppsPlaying, Executer(Function() f.AxWindowsMediaPlayer1.playState))
            Cliquer(f.PictureBox3)
            Assert.Equal(WMPPlayState.wmppsStopped, Executer(Function() f.AxWindowsMediaPlayer1.playState))
            ' No message may have been raised during the whole sequence.
            Assert.Empty(Messages)
        Finally
            ' Fermer runs in Finally, so Form25 is discarded even after a failed assertion and the
            ' next test's Ouvrir gets a freshly loaded window.
            Fermer()
        End Try
    End Sub

    <Fact>
    Public Sub Le_streaming_ne_s_ouvre_pas_quand_le_serveur_est_indisponible()
        ' The state file app/server temps.txt under arbre decides availability; writing "1" makes
        ' the streaming menu report the server as unavailable. The previous text is restored in
        ' Finally.
        Dim etat = Path.Combine(arbre, "app/server temps.txt")
        Dim avant = File.ReadAllText(etat)
        File.WriteAllText(etat, "1")
        Try
            OublierMessages()
            Lancer(Sub() Fenetres.Form1.MusiqueStreamingToolStripMenuItem1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le serveur de Lecteur média est indisponible"), String.Join(" | ", Messages))
            Assert.False(Executer(Function() Fenetres.Form25.Visible))
            Assert.True(Executer(Function() Fenetres.Form1.Visible))
        Finally
            File.WriteAllText(etat, avant)
            ' Form25 is reset here as well, as in Fermer, so the next opening builds a new window
            ' rather than reusing one from this refused attempt.
            Executer(Sub() Fenetres.Form25 = Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub La_recherche_joue_le_titre_choisi_dans_sa_categorie()
        Dim f = Ouvrir()
        Try
            ' Clicking the search box leaves its text empty. Choosing the title as SelectedItem is
            ' then enough to load its URL into the player, with the first tab still selected.
            Cliquer(f.ComboBox1)
            Assert.Equal("", Executer(Function() f.ComboBox1.Text))
            Executer(Sub() f.ComboBox1.SelectedItem = titre)
            Assert.True(Attendre(Function() f.AxWindowsMediaPlayer1.URL = adresse))
            Assert.Equal(0, Executer(Function() f.TabControl1.SelectedIndex))
            Cliquer(f.PictureBox3)
        Finally
            Fermer()
        End Try
    End Sub

    <Fact>
    Public Sub L_aide_met_la_musique_en_pause_et_la_reprend_a_sa_fermeture()
        Dim f = Ouvrir()
        Try
            Jouer(f, f.ListBox1, titre)
            ' The help button opens Form38 through Lancer. Playback must be paused while that
            ' window is visible and must resume as soon as it closes.
            Lancer(Sub() Cliquer(f.PictureBox11))
            Assert.True(Attendre(Function() Fenetres.Form38.Visible))
            Assert.Equal(WMPPlayState.wmppsPaused, Executer(Function() f.AxWindowsMediaPlayer1.playState))
            Executer(Sub() Fenetres.Form38.Close())
            Assert.Equal(WMPPlayState.wmppsPlaying, Executer(Function() f.AxWindowsMediaPlayer1.playState))
            Cliquer(f.PictureBox3)
        Finally
            Fermer()
        End Try
    End Sub

    <Fact>
    Public Sub Le_telechargement_enregistre_la_musique_choisie_dans_le_dossier()
        ' The download target is a new random folder, removed recursively in Finally.
        Dim dossier = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim f = Ouvrir()
        Try
            ' sans musique choisie
            Lancer(Sub() f.ToolStripMenuItem1.PerformClick())
            ' With nothing selected, the download only warns and writes nothing.
            Assert.True(Attendre(Function() DernierMessage() = "Merci de sélectionner une musique"))

            Executer(Sub() f.ListBox1.SelectedItem = titre)
            ' The folder answer is set up before the click that asks for a destination.
            RepondreFichier(dossier)
            Lancer(Sub() f.ToolStripMenuItem1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage().StartsWith("La musique: " & titre & " a bien été téléchargée")), String.Join(" | ", Messages))
            ' The downloaded file must match the server copy byte for byte, and the menu item must
            ' be enabled again once the download has finished.
            Assert.Equal(File.ReadAllBytes(Path.Combine(arbre, "Musique/Autre", titre, titre & ".mp3")),
                         File.ReadAllBytes(Path.Combine(dossier, titre & ".mp3")))
            Assert.True(Executer(Function() f.ToolStripMenuItem1.Enabled))
        Finally
            Fermer()
            Directory.Delete(dossier, True)
        End Try
    End Sub

    <Fact>
    Public Sub La_mise_en_ligne_publie_la_musique_dans_la_categorie_ouverte()
        ' The upload source is a copy of the existing song under a new name. Overwrite is true so
        ' that a leftover file from an earlier run does not make File.Copy throw.
        Dim source = Path.Combine(Path.GetTempPath(), "Nouvelle chanson.mp3")
        File.Copy(Path.Combine(arbre, "Musique/Autre", titre, titre & ".mp3"), source, True)
        ' Tab index 1 is selected below, and this test expects that tab to publish into the Rap
        ' category.
        Dim rap = Path.Combine(arbre, "Musique/Rap/Nouvelle chanson")
        ' The account is connected before the tree is saved. The inner Finally closes the form and
        ' restores the tree; the outer Finally disconnects even if saving fails.
        Connecter("alice")
        Dim copie = Sauver()
        Try
            Dim f = Ouvrir()
            Try
                Executer(Sub() f.TabControl1.SelectedIndex = 1)
                ' Both the file choice and the Yes confirmation are prepared before the menu click
                ' that asks for them.
                RepondreFichier(source)
                Repondre(DialogResult.Yes)
                Lancer(Sub() f.MisEnLigneToolStripMenuItem.PerformClick())
                Assert.True(Attendre(Function() DernierMessage() = "La musique: Nouvelle chanson a bien été mise en ligne", 30), String.Join(" | ", Messages))
                Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(Path.Combine(rap, "Nouvelle chanson.mp3")))
                ' Publishing writes the publisher account as the first line of publisher.txt
                ' (publier.txt) and the FTP folder into url.txt. It also writes a find entry that
                ' maps the title to its category and a "title - category" folder under the user's
                ' music.
                Assert.Equal("alice", File.ReadAllLines(Path.Combine(rap, "publier.txt"))(0))
                Assert.Equal("ftp://127.0.0.1/Musique/Rap/Nouvelle chanson/", File.ReadAllLines(Path.Combine(rap, "url.txt"))(0))
                Assert.Equal("Rap", File.ReadAllLines(Path.Combine(arbre, "Musique/find/Nouvelle chanson.txt"))(0))
                Assert.True(File.Exists(Path.Combine(arbre, "Utilisateur/alice/musique/Nouvelle chanson - Rap/url.txt")))
                Assert.Contains("Nouvelle chanson", Executer(Function() f.ListBox2.Items.Cast(Of String).ToArray()))
                Assert.Contains("Nouvelle chanson - Rap", Executer(Function() f.ListBox8.Items.Cast(Of String).ToArray()))
            Finally
                Fermer()
                Restaurer(copie)
                File.Delete(source)
            End Try
        Finally
            Deconnecter("alice")
        End Try
    End Sub

    <Fact>
    Public Sub L_administrateur_supprime_la_musique_et_previent_par_mail_celui_qui_l_a_publiee()
        ' The mail folder is listed before the action, so the one new mail is found by set
        ' difference. Single throws if zero or several new files appeared.
        Dim courrier = Path.Combine(serveur, "courrier")
        Dim reçus = Directory.GetFiles(courrier)
        Connecter("alice")
        Dim copie = Sauver()
        Try
            Dim f = Ouvrir()
            Try
                Assert.True(Executer(Function() f.SupprimerToolStripMenuItem.Available))
                Jouer(f, f.ListBox1, titre)
                ' Two dialog answers are prepared in the order they are expected: OK, then Yes.
                Repondre(DialogResult.OK, DialogResult.Yes)
                Lancer(Sub() f.SupprimerToolStripMenuItem.PerformClick())
                ' After deleting, the mailsuppr form opens to ask for a reason. Meanwhile the song
                ' folder, its find entry and the publisher's entry must all be gone.
                Assert.True(Attendre(Function() Fenetres.mailsuppr.Visible, 30), String.Join(" | ", Messages))
                Assert.Contains("La musique: " & titre & " a bien été supprimer", Messages)
                Assert.False(Directory.Exists(Path.Combine(arbre, "Musique/Autre", titre)))
                Assert.False(File.Exists(Path.Combine(arbre, "Musique/find", titre & ".txt")))
                Assert.False(Directory.Exists(Path.Combine(arbre, "Utilisateur/alice/musique", titre & " - Autre")))

                Executer(Sub() Fenetres.mailsuppr.TextBox1.Text = "Droits d'auteur")
                Lancer(Sub() Fenetres.mailsuppr.Button1.PerformClick())
                Assert.True(Attendre(Function() DernierMessage() = "Le mail a bien été envoyé à: alice", 30), String.Join(" | ", Messages))
                Assert.False(Executer(Function() Fenetres.mailsuppr.Visible))
                Dim mail = File.ReadAllText(Directory.GetFiles(courrier).Except(reçus).Single())
                Assert.Contains("X-Pour: alice@example.test", mail)
                ' The body starts after the first blank line, which separates it from the headers.
                ' The split limit of 2 keeps any later blank lines inside the body, which is then
                ' decoded from Base64 as UTF-8.
                Dim corps = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)(1)))
                Assert.Contains("Musique): " & titre & " a été supprimé par l’administrateur: alice" & vbCrLf & "Motif: Droits d'auteur", corps)

                ' la liste est relue et le lecteur vidé
                Assert.True(Attendre(Function() f.ListBox1.Items.Count = 0))
                Assert.Equal("", Executer(Function() f.AxWindowsMediaPlayer1.URL))
            Finally
                Fermer()
                ' Restaurer puts back the deleted song, so later tests still find the seeded
                ' title.
                Restaurer(copie)
            End Try
        Finally
            Deconnecter("alice")
        End Try
    End Sub
End Class
