Imports System.Speech.Synthesis
Imports WMPLib

''' <summary>
''' Le lecteur de dictées (Form21) et son store (Form150), la lecture d'un texte à voix haute (Form28)
''' et les livres (e_books, les fiches et leurs fenêtres de lecture).
''' </summary>
Public Class Dictee
    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so Ecran.Demarrer runs before every
    ''' test in this file.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
    End Sub

    ''' <summary>
    ''' Every playback check reads this control on Form21, so the test sees the same player the menu
    ''' items drive.
    ''' </summary>
    Private Shared Function Lecteur() As AxWMPLib.AxWindowsMediaPlayer
        Return Fenetres.Form21.AxWindowsMediaPlayer1
    End Function

    ''' <summary>Ouvre le lecteur de dictées depuis Form1 (Fichier > Lancer > dictée).</summary>
    Private Shared Sub OuvrirDictee()
        ' Both conditions must hold: Form21 has to be shown and Form1 hidden before a test goes
        ' on.
        Executer(Sub() Fenetres.Form1.LançerDictéeToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form21.Visible AndAlso Not Fenetres.Form1.Visible))
    End Sub

    ''' <summary>Quitter dictée: la dictée s'arrête et Form1 revient.</summary>
    Private Shared Sub QuitterDictee()
        ' The wait passes only once Form1 is visible again and Form21 is hidden, so the next test
        ' starts from Form1.
        Executer(Sub() Fenetres.Form21.QuitterDictéeToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form1.Visible AndAlso Not Fenetres.Form21.Visible))
    End Sub

    ''' <summary>Lance un clic qui montre une boîte de message et rend son texte.</summary>
    Private Shared Function Message(clic As Action) As String
        ' Old messages are dropped first; otherwise an earlier message would end the wait at once
        ' and be returned instead of the one this click shows.
        OublierMessages()
        ' The click goes through Lancer and the result is polled with Attendre, as in other places
        ' where a message box can appear.
        Lancer(clic)
        Assert.True(Attendre(Function() DernierMessage() <> ""))
        ' Once the wait succeeds, the last recorded message is the one returned to the caller.
        Return DernierMessage()
    End Function

    ''' <summary>Ajoute une dictée par « Ajouter une dictée » et rend le message reçu.</summary>
    Private Shared Function Ajouter(nom As String) As String
        ' The source is a file in the temp folder under the exact name expected later in
        ' ComboBox1; its content only needs to exist.
        Dim source = Path.Combine(Path.GetTempPath(), nom)
        File.WriteAllText(source, "dictée")
        ' The file dialog that the menu item opens is answered ahead of time with this path.
        RepondreFichier(source)
        ' The returned text tells apart a new dictation from one already added, as the tests
        ' compare it word for word.
        Dim texte = Message(Sub() Fenetres.Form21.AjouterUneDictéeToolStripMenuItem.PerformClick())
        ' la liste est refaite après le message
        Assert.True(Attendre(Function() Fenetres.Form21.ComboBox1.Items.Contains(nom)))
        Return texte
    End Function

    ''' <summary>Ouvre Form80 et y choisit une dictée (Nothing: aucune).</summary>
    Private Shared Sub OuvrirSuppression(nom As String)
        ' Form80 is awaited by polling its visibility rather than by the call returning.
        Lancer(Sub() Fenetres.Form21.SuppirmerUneDictéeToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form80.Visible))
        ' Passing Nothing leaves the combo without a choice, which the no-selection case relies
        ' on.
        Executer(Sub() Fenetres.Form80.ComboBox1.SelectedItem = nom)
    End Sub

    ''' <summary>Supprime une dictée par Form80.</summary>
    Private Shared Sub Supprimer(nom As String)
        ' The messages are dropped after Form80 opens, so a caller can check afterwards whether
        ' the deletion itself showed any message.
        OuvrirSuppression(nom)
        OublierMessages()
        Lancer(Sub() Fenetres.Form80.Button1.PerformClick())
        ' The deletion counts as done only when Form80 has closed.
        Assert.True(Attendre(Function() Not Fenetres.Form80.Visible))
    End Sub

    ''' <summary>La voix va dans ce fichier .wav au lieu des haut-parleurs.</summary>
    Private Shared Function Sortie(nom As String) As String
        ' The file is deleted first so Voix cannot mistake a complete file from an earlier run for
        ' the new output.
        Dim chemin = Path.Combine(Path.GetTempPath(), nom)
        File.Delete(chemin)
        ' Setting this shared value before the read button is clicked is what sends the
        ' synthesized speech to the file.
        SpeechSynthesizer.FichierSortie = chemin
        Return chemin
    End Function

    ''' <summary>Attend qu'espeak-ng ait fini d'écrire la voix (en-tête RIFF complété) et rend sa taille.</summary>
    Private Shared Function Voix(chemin As String) As Long
        ' In a WAV file the RIFF chunk size at byte offset 4 equals the file length minus 8 only
        ' once the writer has finalized the header, and a canonical PCM header is 44 bytes. So
        ' this waits until the header is final and some audio data follows it.
        Assert.True(Attendre(Function() File.Exists(chemin) AndAlso New FileInfo(chemin).Length > 44 AndAlso
                                 BitConverter.ToInt32(File.ReadAllBytes(chemin), 4) = New FileInfo(chemin).Length - 8, 30))
        ' The output setting is reset before returning, so later speech in other tests does not go
        ' to this file.
        SpeechSynthesizer.FichierSortie = ""
        ' The size is read only after the wait, when the header and the data are final, so sizes
        ' from two runs can be compared.
        Return New FileInfo(chemin).Length
    End Function

    ''' <summary>
    ''' This walks one dictation through its whole life: adding it, playing, pausing, resuming,
    ''' stopping, then deleting it.
    ''' </summary>
    <Fact>
    Public Sub Ajouter_lire_mettre_en_pause_arreter_et_supprimer_une_dictee()
        OuvrirDictee()
        Assert.Equal("La dictée: dictée essai.mp3 a été ajoutée", Ajouter("dictée essai.mp3"))
        ' Adding copies the chosen file into the folder held in variable.discté under the same
        ' name.
        Assert.True(File.Exists(variable.discté & "dictée essai.mp3"))

        ' Selecting the name in ComboBox1 is enough to start playback; no play click is needed.
        Executer(Sub() Fenetres.Form21.ComboBox1.SelectedItem = "dictée essai.mp3")
        Assert.True(Attendre(Function() Lecteur().playState = WMPPlayState.wmppsPlaying))
        ' The player plays the copy in the dictation folder, not the temp source file.
        Assert.Equal(variable.discté & "dictée essai.mp3", Executer(Function() Lecteur().URL))
        Executer(Sub() Fenetres.Form21.PausseToolStripMenuItem.PerformClick())
        ' Pause, play and stop each change the player state right away, so they are read without
        ' waiting.
        Assert.Equal(WMPPlayState.wmppsPaused, Executer(Function() Lecteur().playState))
        Executer(Sub() Fenetres.Form21.PlayToolStripMenuItem.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPlaying, Executer(Function() Lecteur().playState))
        Executer(Sub() Fenetres.Form21.StopToolStripMenuItem.PerformClick())
        Assert.Equal(WMPPlayState.wmppsStopped, Executer(Function() Lecteur().playState))

        ' La seule dictée supprimée: les deux listes se vident, sans message
        Supprimer("dictée essai.mp3")
        ' Deletion removes the file from disk as well as from the lists.
        Assert.False(File.Exists(variable.discté & "dictée essai.mp3"))
        Assert.Equal(0, Executer(Function() Fenetres.Form21.ComboBox1.Items.Count))
        Assert.Equal("", DernierMessage())
        QuitterDictee()
    End Sub

    ''' <summary>
    ''' Sets the volume from the menu, then moves it one step at a time with the buttons, checking
    ''' the label and the player setting together.
    ''' </summary>
    <Fact>
    Public Sub Le_volume_de_la_dictee_se_regle_au_menu_et_aux_boutons()
        OuvrirDictee()
        Executer(Sub() Fenetres.Form21.ToolStripMenuItem24.PerformClick())
        ' The label text and the player's own volume setting must agree.
        Assert.Equal({"volume: 23%", "23"}, Executer(Function() {Fenetres.Form21.Label1.Text, CStr(Lecteur().settings.volume)}))
        Executer(Sub() Fenetres.Form21.Button2.PerformClick())
        ' Button2 adds one: 23 becomes 24.
        Assert.Equal("volume: 24%", Executer(Function() Fenetres.Form21.Label1.Text))
        Executer(Sub() Fenetres.Form21.Button1.PerformClick())
        Executer(Sub() Fenetres.Form21.Button1.PerformClick())
        ' Button1 takes one off each time: 24 becomes 23, then 22, and the player follows the
        ' label.
        Assert.Equal({"volume: 22%", "22"}, Executer(Function() {Fenetres.Form21.Label1.Text, CStr(Lecteur().settings.volume)}))
        Executer(Sub() Fenetres.Form21.ToolStripMenuItem51.PerformClick())
        QuitterDictee()
    End Sub

    <Fact>
    Public Sub Ouvrir_l_editeur_de_texte()
        ' Process1 lance « C:\Program Files (x86)\Windows NT\Accessories\wordpad.exe », le programme remplaçant
        Dim journal = "/Program Files (x86)/Windows NT/Accessories/programmes lancés.txt"
        ' The log is deleted before the click, so only a launch made by this test can make it
        ' exist again.
        File.Delete(journal)
        OuvrirDictee()
        Executer(Sub() Fenetres.Form21.OuvrirLéditeurDeTexteToolStripMenuItem.PerformClick())
        ' The wait allows a longer timeout than the default because a separate process has to
        ' start and write the log.
        Assert.True(Attendre(Function() File.Exists(journal) AndAlso File.ReadAllText(journal).StartsWith("wordpad.exe"), 20))
        QuitterDictee()
    End Sub

    ''' <summary>
    ''' Covers the error paths: deleting with no dictation, adding a name twice, and confirming
    ''' Form80 with nothing chosen.
    ''' </summary>
    <Fact>
    Public Sub Les_dictees_absentes_deja_ajoutees_ou_non_choisies_sont_signalees()
        OuvrirDictee()
        ' With no dictation added, the delete menu item shows this message instead of opening
        ' Form80.
        Assert.Equal("Vous devez ajouter une dictée", Message(Sub() Fenetres.Form21.SuppirmerUneDictéeToolStripMenuItem.PerformClick()))
        Ajouter("dictée un.mp3")
        Ajouter("dictée deux.mp3")
        ' Adding a name that is already present is refused with a message, and the list keeps two
        ' entries.
        Assert.Equal("La dictée: dictée un.mp3 a été déjà ajoutée", Ajouter("dictée un.mp3"))
        Assert.Equal(2, Executer(Function() Fenetres.Form21.ComboBox1.Items.Count))

        ' Sans choix Form80 reste ouverte; une dictée sur deux supprimée, la liste de Form21 est refaite
        OuvrirSuppression(Nothing)
        Assert.Equal("Merci de sélectionner une dictée", Message(Sub() Fenetres.Form80.Button1.PerformClick()))
        ' After the no-selection message Form80 is still open, so a dictation can be chosen in the
        ' same window.
        Assert.True(Executer(Function() Fenetres.Form80.Visible))
        Executer(Sub() Fenetres.Form80.ComboBox1.SelectedItem = "dictée un.mp3")
        Assert.Equal("La dictée: dictée un.mp3 a été supprimer", Message(Sub() Fenetres.Form80.Button1.PerformClick()))
        Assert.True(Attendre(Function() Not Fenetres.Form80.Visible))
        ' Only the other dictation is left in Form21's list after the list is rebuilt.
        Assert.Equal({"dictée deux.mp3"}, Executer(Function() Fenetres.Form21.ComboBox1.Items.Cast(Of String).ToArray()))
        Supprimer("dictée deux.mp3")
        QuitterDictee()
    End Sub

    ''' <summary>
    ''' Uses the store (Form150) on the local server tree named by LECTEUR_SERVEUR to download a
    ''' dictation, then plays it to the end.
    ''' </summary>
    <Fact>
    Public Sub Telecharger_une_dictee_du_store_et_l_ecouter_jusqu_au_bout()
        OuvrirDictee()
        Lancer(Sub() Fenetres.Form21.DictéToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form150.Visible))
        ' The store lists exactly the one dictation file found in the server tree's dictation
        ' folder.
        Assert.Equal({"dictée 1.wav"}, Executer(Function() Fenetres.Form150.ListBox1.Items.Cast(Of String).ToArray()))
        Executer(Sub() Fenetres.Form150.ListBox1.SelectedItem = "dictée 1.wav")
        Assert.Equal("La dictée: dictée 1.wav a été ajoutée",
                     Message(Sub() Fenetres.Form150.TéléchargerLaDictéeSelectionnezToolStripMenuItem.PerformClick()))
        ' The downloaded copy must match the server file byte for byte.
        Assert.Equal(File.ReadAllBytes(Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/dictée/dictée 1.wav"),
                     File.ReadAllBytes(variable.discté & "dictée 1.wav"))
        Executer(Sub() Fenetres.Form150.Close())

        ' Une fois finie, la dictée peut être relancée
        Executer(Sub() Fenetres.Form21.ComboBox1.SelectedItem = "dictée 1.wav")
        ' The wait passes only when playback has ended by itself and Play is enabled again.
        Assert.True(Attendre(Function() Lecteur().playState = WMPPlayState.wmppsStopped AndAlso Fenetres.Form21.PlayToolStripMenuItem.Enabled))
        Supprimer("dictée 1.wav")
        QuitterDictee()
    End Sub

    <Fact>
    Public Sub Une_dictee_partie_du_serveur_n_est_pas_ajoutee()
        ' The server file is saved in memory before it is deleted, so the Finally block can put it
        ' back for other tests.
        Dim surServeur = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/dictée/dictée 1.wav"
        Dim copie = File.ReadAllBytes(surServeur)
        OuvrirDictee()
        Lancer(Sub() Fenetres.Form21.DictéToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form150.Visible))
        ' The file is deleted only after the store is visible, so the list still shows it while
        ' the download can no longer find it.
        File.Delete(surServeur)
        Try
            Executer(Sub() Fenetres.Form150.ListBox1.SelectedItem = "dictée 1.wav")
            Assert.Equal("Le téléchargement de la dictée: dictée 1.wav a échoué",
                         Message(Sub() Fenetres.Form150.TéléchargerLaDictéeSelectionnezToolStripMenuItem.PerformClick()))
            Assert.False(File.Exists(variable.discté & "dictée 1.wav"))
            ' After the failure Form150 is still enabled, so the refresh below can be clicked.
            Assert.True(Executer(Function() Fenetres.Form150.Enabled))
            Executer(Sub() Fenetres.Form150.ActualiserToolStripMenuItem.PerformClick())
            ' On refresh the list is empty and Label1 is shown in its place.
            Assert.True(Executer(Function() Fenetres.Form150.ListBox1.Items.Count = 0 AndAlso Fenetres.Form150.Label1.Visible))
        Finally
            File.WriteAllBytes(surServeur, copie)
            Executer(Sub() Fenetres.Form150.Close())
            QuitterDictee()
        End Try
    End Sub

    <Fact>
    Public Sub Le_store_ne_s_ouvre_pas_quand_le_serveur_est_indisponible()
        ' Writing 1 into this status file on the server tree makes the app report the server as
        ' unavailable.
        Dim statut = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/app/server temps.txt"
        File.WriteAllText(statut, "1")
        OuvrirDictee()
        Try
            Assert.Equal("Le serveur de Lecteur média est indisponible", Message(Sub() Fenetres.Form21.DictéToolStripMenuItem.PerformClick()))
            Assert.False(Executer(Function() Fenetres.Form150.Visible))
        Finally
            ' The status is set back to 0 even when an assertion fails, so later tests find the
            ' server available.
            File.WriteAllText(statut, "0")
            QuitterDictee()
        End Try
    End Sub

    <Fact>
    Public Sub Lire_un_texte_a_voix_haute_au_volume_et_a_la_vitesse_choisis()
        ' Reads a known sentence from a temp file, then compares the size of the speech it
        ' produces at two speeds.
        Dim texte = Path.Combine(Path.GetTempPath(), "texte à lire.txt")
        File.WriteAllText(texte, "Bonjour, voici une dictée à lire à voix haute.")
        OuvrirDictee()
        Lancer(Sub() Fenetres.Form21.LireUnTexteToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form28.Visible))
        ' The open dialog is answered ahead of time, then the click loads the file into TextBox1.
        RepondreFichier(texte)
        Lancer(Sub() Fenetres.Form28.OuvrirUnTexteToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form28.TextBox1.Text = File.ReadAllText(texte)))

        Executer(Sub()
                     Fenetres.Form28.ToolStripMenuItem31.PerformClick()
                     Fenetres.Form28.ToolStripMenuItem111.PerformClick()
                 End Sub)
        ' Label1 shows the volume and Label2 the speed that these two menu items set.
        Assert.Equal({"30", "10"}, Executer(Function() {Fenetres.Form28.Label1.Text, Fenetres.Form28.Label2.Text}))
        Dim rapide = Sortie("lire vite.wav")
        Executer(Sub() Fenetres.Form28.Button1.PerformClick())
        ' The fast output is fully written before the speed changes.
        Dim tailleRapide = Voix(rapide)
        Executer(Sub() Fenetres.Form28.ToolStripMenuItem121.PerformClick())
        Assert.Equal("-10", Executer(Function() Fenetres.Form28.Label2.Text))
        Dim lent = Sortie("lire lentement.wav")
        Executer(Sub() Fenetres.Form28.Button1.PerformClick())
        ' The same text spoken at speed -10 must give more than twice the bytes of speed 10. For
        ' example, a 100 000-byte file at speed 10 means the slow file must be over 200 000 bytes.
        Assert.True(Voix(lent) > tailleRapide * 2)

        Executer(Sub()
                     Fenetres.Form28.Vitesse0ToolStripMenuItem.PerformClick()
                     Fenetres.Form28.ToolStripMenuItem51.PerformClick()
                     Fenetres.Form28.Button2.PerformClick()
                 End Sub)
        ' Button2 clears the text box.
        Assert.Equal("", Executer(Function() Fenetres.Form28.TextBox1.Text))
        Executer(Sub() Fenetres.Form28.QuitterLireUnTexteToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Not Fenetres.Form28.Visible))
        QuitterDictee()
    End Sub

    ''' <summary>
    ''' Opens the first book in the e_books list, then its reading window, and has it read aloud
    ''' into a file.
    ''' </summary>
    <Fact>
    Public Sub Ouvrir_un_livre_et_le_faire_lire()
        Executer(Sub() Fenetres.Form1.LançerEbookToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.e_books.Visible AndAlso Not Fenetres.Form1.Visible))
        Executer(Sub() Fenetres.e_books.ListBox1.SelectedIndex = 0)
        Lancer(Sub() Fenetres.e_books.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Les_enquêtes_du_commissaire_Jérôme.Visible))
        Lancer(Sub() Fenetres.Les_enquêtes_du_commissaire_Jérôme.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Les_enquêtes_du_commissaire_Jérôme_2.Visible))
        Dim voixLivre = Sortie("livre.wav")
        Executer(Sub() Fenetres.Les_enquêtes_du_commissaire_Jérôme_2.LireToolStripMenuItem.PerformClick())
        ' More than 1000 bytes means audio was written after the WAV header.
        Assert.True(Voix(voixLivre) > 1000)
        Executer(Sub()
                     ' The inner reading window is closed before the book window that opened it.
                     Fenetres.Les_enquêtes_du_commissaire_Jérôme_2.Close()
                     Fenetres.Les_enquêtes_du_commissaire_Jérôme.Close()
                 End Sub)
        Executer(Sub() Fenetres.e_books.Close())
        ' Closing e_books brings Form1 back.
        Assert.True(Attendre(Function() Fenetres.Form1.Visible))
    End Sub

    <Fact>
    Public Sub Le_second_livre_se_lit_au_volume_et_a_la_vitesse_de_ses_menus()
        Executer(Sub() Fenetres.Form1.LançerEbookToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.e_books.Visible))
        ' Button1 with no book chosen shows this message instead of opening a book.
        Assert.Equal("Merci de sélectionner un livre", Message(Sub() Fenetres.e_books.Button1.PerformClick()))
        ' Index 1 opens the second book's windows.
        Executer(Sub() Fenetres.e_books.ListBox1.SelectedIndex = 1)
        Lancer(Sub() Fenetres.e_books.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.le_mystere_du_cercle_rouge.Visible))
        Lancer(Sub() Fenetres.le_mystere_du_cercle_rouge.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.le_mystère_du_cercle_rouge_2.Visible))
        Executer(Sub()
                     Fenetres.le_mystère_du_cercle_rouge_2.ToolStripMenuItem24.PerformClick()
                     Fenetres.le_mystère_du_cercle_rouge_2.ToolStripMenuItem23.PerformClick()
                 End Sub)
        ' The two menu clicks set the reading window's volume and speed labels before reading
        ' starts.
        Assert.Equal({"volume: 1%", "vitesse: -10"}, Executer(Function() {Fenetres.le_mystère_du_cercle_rouge_2.Labelvolume.Text, Fenetres.le_mystère_du_cercle_rouge_2.Labelvitse.Text}))
        Dim voixLivre = Sortie("livre lent.wav")
        Executer(Sub() Fenetres.le_mystère_du_cercle_rouge_2.LireToolStripMenuItem.PerformClick())
        Assert.True(Voix(voixLivre) > 1000)
        Executer(Sub()
                     Fenetres.le_mystère_du_cercle_rouge_2.Close()
                     Fenetres.le_mystere_du_cercle_rouge.Close()
                 End Sub)
        Executer(Sub() Fenetres.e_books.Close())
        Assert.True(Attendre(Function() Fenetres.Form1.Visible))
    End Sub
End Class
