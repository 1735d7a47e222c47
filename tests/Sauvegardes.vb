Imports System.Drawing
Imports System.IO.Compression

''' <summary>
''' Les sauvegardes, les profils et le contrôle parental des options (Form3).
''' </summary>
Public Class Sauvegardes
    ''' <summary>
    ''' Each instance calls Ecran.Demarrer() first, so every test in this class starts from whatever
    ''' state that call prepares, before any options window is opened.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
    End Sub

    ''' <summary>
    ''' Opens the options window through the main form's menu item and then selects a tab,
    ''' optionally a nested one. The click goes through Lancer and the wait passes 30 to Attendre,
    ''' with Ecrans() as the failure text so a timeout shows which windows were visible.
    ''' </summary>
    Private Sub Ouvrir(page As Func(Of TabPage), Optional sousPage As Func(Of TabPage) = Nothing)
        Calme()
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.OuvrirLesOptionToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form3.Visible, 30), Ecrans())
        Onglet(page, sousPage)
    End Sub

    ''' <summary>
    ''' The outer page is selected on its own parent TabControl first, then the sub-page on its
    ''' parent. The page lambdas are evaluated inside Executer so the controls are read in the same
    ''' call that changes them.
    ''' </summary>
    Private Sub Onglet(page As Func(Of TabPage), Optional sousPage As Func(Of TabPage) = Nothing)
        Executer(Sub()
                     CType(page().Parent, TabControl).SelectedTab = page()
                     If sousPage IsNot Nothing Then CType(sousPage().Parent, TabControl).SelectedTab = sousPage()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Closing the options also applies deferred changes: Renommer shows that a profile rename only
    ''' happens here.
    ''' </summary>
    Private Sub Fermer()
        Calme()
        FermerParametres()
    End Sub

    ''' <summary>Clique sans attendre (le bouton ouvre une fenêtre modale) puis attend la fenêtre.</summary>
    Private Sub Ouvrir(bouton As Func(Of Button), fenetre As Func(Of Form))
        Calme()
        Lancer(Sub() bouton().PerformClick())
        ' Uses Attendre's default time, unlike the menu path above which passes 30.
        Assert.True(Attendre(Function() fenetre().Visible), Ecrans())
    End Sub

    ''' <summary>
    ''' Builds the diagnostic for failed waits: the last message, then each visible open form as
    ''' type name plus caption, with "(off)" appended when disabled, e.g. a disabled Form3 captioned
    ''' Options appears as "Form3 Options(off)", joined by commas.
    ''' </summary>
    Private Function Ecrans() As String
        Return DernierMessage() & " / " & Executer(Function() String.Join(",", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.GetType().Name & " " & f.Text & If(f.Enabled, "", "(off)"))))
    End Function

    ''' <summary>
    ''' Tests snapshot this listing of the backup folder before acting, then use Except to isolate
    ''' the archives they created.
    ''' </summary>
    Private Function Sauvegardes() As String()
        Return Directory.GetFiles(variable.mesbacup)
    End Function

#Region "sauvegardes"
    <Fact>
    Public Sub Programmer_une_sauvegarde_puis_la_desactiver()
        Dim avant = Sauvegardes()
        ' Goes to the scheduling page; Button25 opens Form177 modally, hence the Lancer-based
        ' Ouvrir overload.
        Ouvrir(Function() Fenetres.Form3.Buckup, Function() Fenetres.Form3.TabPage3)
        Ouvrir(Function() Fenetres.Form3.Button25, Function() Fenetres.Form177)
        ' These five choices are expected to reach the config file in order: "Tous les mois" as
        ' "2", the three numbers 21, 5 and 12, and ComboBox2 index 1 as "2".
        Executer(Sub()
                     Fenetres.Form177.ComboBox1.SelectedItem = "Tous les mois"
                     Fenetres.Form177.NumericUpDown1.Value = 21
                     Fenetres.Form177.NumericUpDown2.Value = 5
                     Fenetres.Form177.NumericUpDown3.Value = 12
                     Fenetres.Form177.ComboBox2.SelectedIndex = 1
                 End Sub)
        ' Form177's confirm button performs a backup, so it is clicked without waiting and up to
        ' 60 is allowed for the dialog to close.
        Lancer(Sub() Fenetres.Form177.Button1.PerformClick())
        Assert.True(Attendre(Function() Not Fenetres.Form177.Visible, 60))
        Assert.Equal("La sauvegarde en cours c'est effectuer avec sucées", DernierMessage())
        Assert.Equal({"2", "21", "5", "12", "2"}, File.ReadAllLines(variable.fichierconfigbackup))
        ' Exactly one new archive must appear; it is kept here so it can be deleted at the end and
        ' the folder returns to its earlier contents.
        Dim nouvelles = Sauvegardes().Except(avant).ToArray()
        Assert.Single(nouvelles)
        ' Label40 reports the third numeric value (12) as the day.
        Assert.Equal("Le jours: 12", Executer(Function() Fenetres.Form3.Label40.Text))
        Assert.True(Executer(Function() Fenetres.Form3.Button26.Visible))

        ' Button26 cancels the schedule: every config line becomes "0" and Button26, Label37 and
        ' Label40 are all hidden.
        Executer(Sub() Fenetres.Form3.Button26.PerformClick())
        Assert.Equal({"0", "0", "0", "0", "0"}, File.ReadAllLines(variable.fichierconfigbackup))
        Assert.False(Executer(Function() Fenetres.Form3.Button26.Visible Or Fenetres.Form3.Label37.Visible Or Fenetres.Form3.Label40.Visible))
        Fermer()
        File.Delete(nouvelles(0))
    End Sub

    <Fact>
    Public Sub Restaurer_une_sauvegarde_relance_le_lecteur()
        ' The archive uses the same "lecteur média backup du D-M-Y a HhM.zip" naming the
        ' application produces, and holds a single théme.txt entry set to "2".
        Dim sauvegarde = Path.Combine(Path.GetTempPath(), "lecteur média backup du 1-1-2026 a 9h5.zip")
        ' Removes a leftover from an earlier run, because ZipFile.Open in Create mode throws when
        ' the file already exists.
        File.Delete(sauvegarde)
        Using zip = ZipFile.Open(sauvegarde, ZipArchiveMode.Create)
            Using écrit As New StreamWriter(zip.CreateEntry("théme.txt").Open())
                écrit.WriteLine("2")
            End Using
        End Using
        ' Finir runs the restore against starting data files (startpage.txt 22, théme.txt 1) and
        ' this archive. The asserts expect the archived theme to replace the existing value, a
        ' lançer.txt holding "0", and exactly one program launched.
        Dim fin = FenetresDeForm1.Finir("restauration", New Dictionary(Of String, String) From {{"startpage.txt", "22"}, {"théme.txt", "1"}}, sauvegarde)
        Assert.Contains("La restauration est terminer", fin.Sortie)
        Assert.Equal("2", File.ReadAllLines(Path.Combine(fin.Donnees, "théme.txt"))(0))
        Assert.Equal("0", File.ReadAllLines(Path.Combine(fin.Donnees, "lançer.txt"))(0))
        Assert.Equal({"rememarage.exe "}, fin.Programmes)
        File.Delete(sauvegarde)
    End Sub

    <Fact>
    Public Sub Sauvegarder_maintenant_puis_supprimer_la_sauvegarde()
        Dim avant = Sauvegardes()
        Ouvrir(Function() Fenetres.Form3.Buckup, Function() Fenetres.Form3.TabPage4)
        ' With nothing selected, Button29 (delete) must only warn instead of removing a file.
        Executer(Sub() Fenetres.Form3.ListBox5.ClearSelected())
        Executer(Sub() Fenetres.Form3.Button29.PerformClick())
        Assert.Equal("Merci de sélectionnez une sauvegarde", DernierMessage())
        ' Button27 opens Form182, which writes the backup and then closes itself; 60 is allowed
        ' for the archive to be written.
        Ouvrir(Function() Fenetres.Form3.Button27, Function() Fenetres.Form182)
        Assert.True(Attendre(Function() Not Fenetres.Form182.Visible, 60))
        ' Single() fails if zero or several archives appeared since the snapshot.
        Dim nouvelle = Path.GetFileName(Sauvegardes().Except(avant).Single())
        Using zip = ZipFile.OpenRead(variable.mesbacup & "/" & nouvelle)
            Assert.Contains(zip.Entries, Function(e) e.FullName = "settings1.txt")
        End Using
        Assert.Contains(nouvelle, Executer(Function() Fenetres.Form3.ListBox5.Items.Cast(Of String).ToArray()))
        ' The selected ListBox5 entry is what the export and delete buttons below act on.
        Executer(Sub() Fenetres.Form3.ListBox5.SelectedItem = nouvelle)

        ' l'exporter dans un dossier, où elle ne peut aller qu'une fois
        Dim dossier = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        ' Exports twice into one fresh folder: the first pass succeeds, and the second finds the
        ' file already there and asks for another folder. The folder answer is queued before each
        ' click because the button asks for a folder.
        For Each attendu In {"La sauvegarde: " & nouvelle & " a bien été exporter", "Le fichier exister déjà merci de sélectionnez un autre dossier"}
            RepondreFichier(dossier)
            Lancer(Sub() Fenetres.Form3.Button30.PerformClick())
            ' The click runs through Lancer, so the message is awaited rather than read once.
            Assert.True(Attendre(Function() DernierMessage() = attendu), DernierMessage())
        Next
        ' After both passes, exactly the first export is present in the folder.
        Assert.True(File.Exists(dossier & "/" & nouvelle))
        Directory.Delete(dossier, True)

        ' The Yes answer is queued before Button29 because deleting asks for confirmation.
        Repondre(DialogResult.Yes)
        Executer(Sub() Fenetres.Form3.Button29.PerformClick())
        Assert.Equal("La sauvegarde: " & nouvelle & " a bien été supprimer", DernierMessage())
        Assert.False(File.Exists(variable.mesbacup & "/" & nouvelle))
        Assert.DoesNotContain(nouvelle, Executer(Function() Fenetres.Form3.ListBox5.Items.Cast(Of String).ToArray()))

        ' l'archive de cette minute existe déjà: la sauvegarde échoue et le dit
        Dim occupees = {Now, Now.AddMinutes(1)}.Select(Function(t) variable.mesbacup & "/lecteur média backup du " & t.Day & "-" & t.Month & "-" & t.Year & " a " & t.Hour & "h" & t.Minute & ".zip").ToArray()
        For Each occupee In occupees
            File.WriteAllText(occupee, "")
        Next
        Ouvrir(Function() Fenetres.Form3.Button27, Function() Fenetres.Form182)
        Assert.True(Attendre(Function() Not Fenetres.Form182.Visible, 60), Ecrans())
        ' StartsWith is used because the failure message continues past this prefix.
        Assert.StartsWith("La sauvegarde a échoué", DernierMessage())
        For Each occupee In occupees
            File.Delete(occupee)
        Next
        Fermer()
    End Sub
    <Fact>
    Public Sub Exporter_une_partie_du_lecteur()
        ' Snapshot of the export folder so the new archive can be found by difference.
        Dim avant = Directory.GetFiles(variable.dosentère)
        Ouvrir(Function() Fenetres.Form3.Buckup, Function() Fenetres.Form3.TabPage5)
        ' The export sub-page is selected in a second step, once the options window is already
        ' open on TabPage5.
        Onglet(Function() Fenetres.Form3.TabPage7)
        Executer(Sub() Fenetres.Form3.ComboBox2.SelectedItem = "Une partie du lecteur média")
        ' In partial-export mode with no part ticked, the button only warns.
        Executer(Sub() Fenetres.Form3.Button32.PerformClick())
        Assert.Equal("Merci de sélectionnez ce que vous voulez exporter", DernierMessage())
        ' CheckBox22 picks the profiles part: every entry in the archive must sit under
        ' "profils/", and the current profile's default.txt must be among them.
        Executer(Sub()
                     Fenetres.Form3.CheckBox22.Checked = True
                     Fenetres.Form3.Button32.PerformClick()
                 End Sub)
        Assert.True(Attendre(Function() DernierMessage() = "L'exportation est terminer", 60), DernierMessage())
        Dim export = Directory.GetFiles(variable.dosentère).Except(avant).Single()
        Using zip = ZipFile.OpenRead(export)
            Assert.All(zip.Entries, Sub(e) Assert.StartsWith("profils/", e.FullName))
            Assert.Contains(zip.Entries, Function(e) e.FullName = "profils/" & variable.nomprofils & "/default.txt")
        End Using
        Assert.Contains(Path.GetFileName(export), Executer(Function() Fenetres.Form3.ListBox6.Items.Cast(Of String).ToArray()))
        ' Puts the checkbox and export choice back to whole-player export before the window
        ' closes.
        Executer(Sub()
                     Fenetres.Form3.CheckBox22.Checked = False
                     Fenetres.Form3.ComboBox2.SelectedItem = "Tout le lecteur média"
                 End Sub)
        Fermer()
        File.Delete(export)
    End Sub
#End Region

#Region "profils"
    ''' <summary>
    ''' Opens Form198, types the name and confirms. Callers check the outcome through
    ''' DernierMessage; when the name is refused, the dialog stays open and the caller must close
    ''' it.
    ''' </summary>
    Private Sub CreerProfil(nom As String)
        Ouvrir(Function() Fenetres.Form3.Button36, Function() Fenetres.Form198)
        Executer(Sub() Fenetres.Form198.TextBox1.Text = nom)
        Executer(Sub() Fenetres.Form198.Button1.PerformClick())
    End Sub

    ''' <summary>
    ''' Form199 asks for confirmation, so Yes is queued before its confirm button is clicked.
    ''' </summary>
    Private Sub SupprimerProfil(nom As String)
        Ouvrir(Function() Fenetres.Form3.Button37, Function() Fenetres.Form199)
        Executer(Sub() Fenetres.Form199.ComboBox1.SelectedItem = nom)
        Repondre(DialogResult.Yes)
        Executer(Sub() Fenetres.Form199.Button1.PerformClick())
    End Sub

    <Fact>
    Public Sub Creer_un_profil_puis_le_supprimer()
        Ouvrir(Function() Fenetres.Form3.TabPage10, Function() Fenetres.Form3.TabPage12)
        CreerProfil("Denise")
        Assert.Equal("Le profil: Denise a bien été créer", DernierMessage())
        Assert.False(Executer(Function() Fenetres.Form198.Visible))
        ' A new profile gets a default.txt starting with "0" and a photo.png. The count going to 2
        ' assumes a single profile beforehand.
        Assert.Equal("0", File.ReadAllLines(variable.dosprofils & "Denise/default.txt")(0))
        Assert.True(File.Exists(variable.dosprofils & "Denise/photo.png"))
        Assert.Equal("Nombre de profils: 2", Executer(Function() Fenetres.Form3.Label43.Text))
        ' un second profil du même nom est refusé
        CreerProfil("Denise")
        Assert.Equal("Le profil existe déjà merci d'entrer un autre nom", DernierMessage())
        Executer(Sub() Fenetres.Form198.Close())

        SupprimerProfil("Denise")
        Assert.Equal("Le profil: Denise a bien été supprimer", DernierMessage())
        ' Deletion removes the whole profile folder and the count returns to 1.
        Assert.False(Directory.Exists(variable.dosprofils & "Denise"))
        Assert.Equal("Nombre de profils: 1", Executer(Function() Fenetres.Form3.Label43.Text))
        Fermer()
    End Sub

    ''' <summary>
    ''' Button34 is clicked before and after the name is typed. The second click only announces that
    ''' the name is saved when the options close, so it is Fermer that applies the rename.
    ''' </summary>
    Private Sub Renommer(nom As String)
        Ouvrir(Function() Fenetres.Form3.TabPage10, Function() Fenetres.Form3.TabPage11)
        Executer(Sub() Fenetres.Form3.Button34.PerformClick())
        Executer(Sub() Fenetres.Form3.TextBox13.Text = nom)
        Executer(Sub() Fenetres.Form3.Button34.PerformClick())
        Assert.Equal("Merci de fermer les paramètres pour enregistrer votre nom", DernierMessage())
        Fermer()
    End Sub

    <Fact>
    Public Sub Renommer_le_profil_a_la_fermeture_des_options()
        ' The current name is kept so the profile can be renamed back; the rename moves the
        ' profile folder.
        Dim ancien = variable.nomprofils
        Renommer("Ernest")
        Assert.Equal("Ernest", variable.nomprofils)
        Assert.True(File.Exists(variable.dosprofils & "Ernest/default.txt"))
        Assert.False(Directory.Exists(variable.dosprofils & ancien))
        ' Label42 is read after Fermer and already shows the new name.
        Assert.Equal("Nom de votre profil: Ernest", Executer(Function() Fenetres.Form3.Label42.Text))
        Renommer(ancien)
        Assert.True(Directory.Exists(variable.dosprofils & ancien))
    End Sub

    <Fact>
    Public Sub Changer_la_photo_du_profil()
        Dim photo = variable.dosprofils & variable.nomprofils & "/photo.png"
        ' The original bytes are kept so the profile photo can be restored at the end.
        Dim ancienne = File.ReadAllBytes(photo)
        ' seule dans son dossier et sans extension d'image: le choix de fichier de Mono fait des vignettes
        ' des images du dossier sur un autre fil, qui plante le processus quand le choix se ferme aussitôt
        Dim nouvelle = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName & "/photo"
        ' A 32×16 PNG is written to the extensionless path; the saved photo is later recognised by
        ' its width of 32.
        Using image As New Bitmap(32, 16)
            image.Save(nouvelle, Imaging.ImageFormat.Png)
        End Using
        Ouvrir(Function() Fenetres.Form3.TabPage10, Function() Fenetres.Form3.TabPage11)
        RepondreFichier(nouvelle)
        Lancer(Sub() Fenetres.Form3.Button35.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Votre photo de profil a bien été changer"), DernierMessage())
        ' The image is loaded from an in-memory copy because Image.FromStream keeps its stream
        ' open; reading the file directly would keep it open while it is overwritten below.
        Using enregistree = Image.FromStream(New MemoryStream(File.ReadAllBytes(photo)))
            Assert.Equal(32, enregistree.Width)
        End Using
        Fermer()
        File.WriteAllBytes(photo, ancienne)
        Directory.Delete(Path.GetDirectoryName(nouvelle), True)
    End Sub

    <Fact>
    Public Sub Proteger_le_profil_par_un_mot_de_passe()
        Dim passe = variable.dosprofils & variable.nomprofils & "/passe.txt"
        Ouvrir(Function() Fenetres.Form3.TabPage10, Function() Fenetres.Form3.TabPage11)
        Ouvrir(Function() Fenetres.Form3.Button38, Function() Fenetres.Form201)
        Executer(Sub()
                     ' Only the new password and its confirmation are filled: creating a first
                     ' password does not use the old-password box.
                     Fenetres.Form201.TextBox2.Text = "clef"
                     Fenetres.Form201.TextBox3.Text = "clef"
                     Fenetres.Form201.Button1.PerformClick()
                 End Sub)
        Assert.Equal("Le mot de passe a bien été créer", DernierMessage())
        Assert.True(File.Exists(passe))
        ' The stored first line must differ from the typed text, so the password is not kept as
        ' entered.
        Assert.NotEqual("clef", File.ReadAllLines(passe)(0))
        ' Once a password exists, Button38 switches to offering a change.
        Assert.Equal("Modifier votre mots de passe", Executer(Function() Fenetres.Form3.Button38.Text))
        ' le modifier demande l'ancien
        Ouvrir(Function() Fenetres.Form3.Button38, Function() Fenetres.Form201)
        Executer(Sub()
                     ' A wrong old password is refused even though both new fields match; the
                     ' dialog stays open and is closed by hand.
                     Fenetres.Form201.TextBox1.Text = "faux"
                     Fenetres.Form201.TextBox2.Text = "autre"
                     Fenetres.Form201.TextBox3.Text = "autre"
                     Fenetres.Form201.Button1.PerformClick()
                 End Sub)
        Assert.Equal("Mots de passe incorrect", DernierMessage())
        Executer(Sub() Fenetres.Form201.Close())

        ' Button39 removes the password: the file is deleted and Button38 returns to offering
        ' creation.
        Executer(Sub() Fenetres.Form3.Button39.PerformClick())
        Assert.False(File.Exists(passe))
        Assert.Equal("Créer un mot de passe", Executer(Function() Fenetres.Form3.Button38.Text))
        Fermer()
    End Sub

    <Fact>
    Public Sub Exporter_le_profil_puis_importer_un_profil()
        Dim profil = variable.dosprofils & variable.nomprofils
        Dim dossier = Path.Combine(Path.GetTempPath(), "profils exportés " & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dossier)
        ' le profil principal n'exporte pas (Button40 désactivé): les options d'un profil secondaire
        File.WriteAllText(profil & "/default.txt", "0" & vbCrLf)
        ' default.txt now starts with "0", and Form3 is disposed so the options window opened next
        ' is built again after that change.
        Executer(Sub() Fenetres.Form3.Dispose())
        Ouvrir(Function() Fenetres.Form3.TabPage10, Function() Fenetres.Form3.TabPage11)
        ' The destination folder answer is queued before Button40, which asks for a folder and
        ' then runs Form202 until the export finishes.
        RepondreFichier(dossier)
        Ouvrir(Function() Fenetres.Form3.Button40, Function() Fenetres.Form202)
        Assert.True(Attendre(Function() Not Fenetres.Form202.Visible, 30), Ecrans())
        ' The export lands in the chosen folder as "exportation du profil de <name>.zip".
        Dim export = dossier & "/exportation du profil de " & variable.nomprofils & ".zip"
        Assert.Equal("Exportation du profil: " & variable.nomprofils & " est terminer", DernierMessage())
        Using zip = ZipFile.OpenRead(export)
            Assert.Equal(variable.nomprofils, New StreamReader(zip.GetEntry("nom.txt").Open()).ReadLine())
            Assert.NotNull(zip.GetEntry("photo.png"))
        End Using
        ' nom.txt is written into the archive but not left behind in the profile folder.
        Assert.False(File.Exists(profil & "/nom.txt"))
        Fermer()
        ' Restores the main-profile marker and disposes Form3 again so the next window sees it.
        File.WriteAllText(profil & "/default.txt", "1" & vbCrLf)
        Executer(Sub() Fenetres.Form3.Dispose())

        ' un profil exporté ailleurs, « Denise », importé dans le profil principal
        Dim denise = dossier & "/Denise"
        Directory.CreateDirectory(denise)
        File.WriteAllText(denise & "/nom.txt", "Denise")
        File.WriteAllText(denise & "/default.txt", "0")
        File.Copy(profil & "/photo.png", denise & "/photo.png")
        ZipFile.CreateFromDirectory(denise, dossier & "/Denise.zip")
        Ouvrir(Function() Fenetres.Form3.TabPage10, Function() Fenetres.Form3.TabPage12)
        RepondreFichier(dossier & "/Denise.zip")
        Ouvrir(Function() Fenetres.Form3.Button41, Function() Fenetres.Form202)
        Assert.True(Attendre(Function() Not Fenetres.Form202.Visible, 30), Ecrans())
        ' Importing keeps the photo, drops nom.txt and leaves no temp folder behind in the
        ' profiles directory.
        Assert.Equal("Le profil: Denise a bien été importer", DernierMessage())
        Assert.True(File.Exists(variable.dosprofils & "Denise/photo.png"))
        Assert.False(File.Exists(variable.dosprofils & "Denise/nom.txt"))
        Assert.False(Directory.Exists(variable.dosprofils & "temp"))
        ' le même profil une seconde fois est refusé
        RepondreFichier(dossier & "/Denise.zip")
        ' Importing the same archive again is refused because a profile of that name now exists.
        Ouvrir(Function() Fenetres.Form3.Button41, Function() Fenetres.Form202)
        Assert.True(Attendre(Function() Not Fenetres.Form202.Visible, 30), Ecrans())
        Assert.Equal("Le profil: Denise existe déjà", DernierMessage())
        ' une archive sans nom.txt n'est pas un profil: refusée, et la fenêtre se ferme
        Dim autre = Directory.CreateDirectory(dossier & "/Autre").FullName
        File.WriteAllText(autre & "/default.txt", "0")
        ZipFile.CreateFromDirectory(autre, dossier & "/Autre.zip")
        RepondreFichier(dossier & "/Autre.zip")
        Ouvrir(Function() Fenetres.Form3.Button41, Function() Fenetres.Form202)
        Assert.True(Attendre(Function() Not Fenetres.Form202.Visible, 30), Ecrans())
        Assert.Equal("Le profil est corrompu", DernierMessage())
        Assert.False(Directory.Exists(variable.dosprofils & "temp"))
        ' Removes the imported profile so later profile counts are unaffected.
        SupprimerProfil("Denise")
        Fermer()
        Directory.Delete(dossier, True)
    End Sub
#End Region

#Region "contrôle parental"
    ''' <summary>
    ''' Fills the address and the password twice in Form23. Its confirm button opens Form22 modally,
    ''' so Ouvrir waits for that window.
    ''' </summary>
    Private Sub Activer(passe As String)
        Ouvrir(Function() Fenetres.Form3.Button42, Function() Fenetres.Form23)
        Executer(Sub()
                     Fenetres.Form23.TextBox1.Text = "parent@exemple.fr"
                     Fenetres.Form23.TextBox2.Text = passe
                     Fenetres.Form23.TextBox3.Text = passe
                 End Sub)
        Ouvrir(Function() Fenetres.Form23.Button1, Function() Fenetres.Form22)
    End Sub

    ''' <summary>
    ''' While parental control is active, Button42 opens Form24, which asks for the password before
    ''' disabling.
    ''' </summary>
    Private Sub Desactiver(passe As String)
        Ouvrir(Function() Fenetres.Form3.Button42, Function() Fenetres.Form24)
        Executer(Sub() Fenetres.Form24.TextBox1.Text = passe)
        Executer(Sub() Fenetres.Form24.Button1.PerformClick())
    End Sub

    <Fact>
    Public Sub Mettre_en_place_verifier_et_desactiver_le_controle_parental()
        Ouvrir(Function() Fenetres.Form3.TabPage19)
        Activer("parent")
        ' Activation is marked by active.txt in the parental-control folder.
        Assert.True(File.Exists(variable.doscontroleparantal & "active.txt"))
        ' The first switch is only written to the options file once Form22 closes, after which
        ' Form23 must disappear too.
        Executer(Sub() Fenetres.Form22.GunaGoogleSwitch1.Checked = True)
        Executer(Sub() Fenetres.Form22.Close())
        Assert.True(Attendre(Function() Not Fenetres.Form23.Visible))
        Assert.Equal("1", File.ReadAllLines(variable.optioncontrleparantal)(0))
        Fermer()
        ' la radio est bloquée
        Assert.False(Executer(Function() Fenetres.Form1.ComboBox1.Enabled))
        Ouvrir(Function() Fenetres.Form3.TabPage19)
        ' Button43 (check the settings) is shown only while parental control is active.
        Assert.True(Executer(Function() Fenetres.Form3.Button43.Visible))

        ' vérifier: le mot de passe ouvre les réglages, un faux est refusé
        Ouvrir(Function() Fenetres.Form3.Button43, Function() Fenetres.Form24)
        Executer(Sub() Fenetres.Form24.TextBox1.Text = "faux")
        Executer(Sub() Fenetres.Form24.Button1.PerformClick())
        Assert.Equal("Mots de passe incorrect", DernierMessage())
        ' oublié: il part par courrier à l'adresse donnée
        Dim courrier = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/courrier"
        Dim avant = Directory.GetFiles(courrier)
        CliquerLien(Function() Fenetres.Form24.LinkLabel1)
        Assert.True(Attendre(Function() DernierMessage() = "Votre mot de passe a été envoyé sur votre l'adresse mail", 30), DernierMessage())
        Dim mail = File.ReadAllText(Directory.GetFiles(courrier).Except(avant).Single())
        Assert.Contains("To: parent@exemple.fr", mail)
        Assert.Contains("Le mots de passe est: parent", mail)
        Executer(Sub() Fenetres.Form24.TextBox1.Text = "parent")
        ' A correct password opens Form22 modally, hence Lancer and a wait, and the switch state
        ' saved earlier is shown again.
        Lancer(Sub() Fenetres.Form24.Button1.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form22.Visible))
        Assert.True(Executer(Function() Fenetres.Form22.GunaGoogleSwitch1.Checked))
        Executer(Sub() Fenetres.Form22.Close())

        ' Disabling deletes active.txt, resets the option to "0", hides Button43 and re-enables
        ' the main form's ComboBox1 once the options close.
        Desactiver("parent")
        Assert.Equal("Le control parental a bien été désactiver", DernierMessage())
        Assert.False(File.Exists(variable.doscontroleparantal & "active.txt"))
        Assert.Equal("0", File.ReadAllLines(variable.optioncontrleparantal)(0))
        Assert.False(Executer(Function() Fenetres.Form3.Button43.Visible))
        Fermer()
        Assert.True(Executer(Function() Fenetres.Form1.ComboBox1.Enabled))
    End Sub

    <Fact>
    Public Sub Debloquer_un_film_du_controle_parental()
        ' A blocked film is just a file under the film folder; its name is what Form33 lists.
        Dim bloque = variable.doscontroleparantal & "film/Le grand film"
        Ouvrir(Function() Fenetres.Form3.TabPage19)
        Activer("parent")
        ' The second switch is turned on before Form33 is opened from Form22.
        Executer(Sub() Fenetres.Form22.GunaGoogleSwitch2.Checked = True)
        File.WriteAllText(bloque, "")
        Ouvrir(Function() Fenetres.Form22.Button1, Function() Fenetres.Form33)
        Assert.Equal({"Le grand film"}, Executer(Function() Fenetres.Form33.ListBox1.Items.Cast(Of String).ToArray()))
        Executer(Sub() Fenetres.Form33.ListBox1.SelectedIndex = 0)
        ' Unblocking deletes the file and removes the entry from the list at once.
        Executer(Sub() Fenetres.Form33.Button1.PerformClick())
        Assert.Equal("Le grand film a bien été débloquer", DernierMessage())
        Assert.False(File.Exists(bloque))
        Assert.Empty(Executer(Function() Fenetres.Form33.ListBox1.Items.Cast(Of String).ToArray()))
        Executer(Sub() Fenetres.Form33.Close())
        ' Both dialogs are closed before Desactiver so Button42 is reachable again on Form3.
        Executer(Sub() Fenetres.Form22.Close())
        Desactiver("parent")
        Fermer()
    End Sub
#End Region
End Class
