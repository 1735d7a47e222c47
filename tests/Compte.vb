''' <summary>
''' Le compte en ligne des options (Form3, onglet Compte): inscription, connexion, déconnexion.
''' </summary>
Public Class Compte
    Implements IDisposable
    ''' <summary>
    ''' Each account is a folder directly under this path, so every account path below is built by
    ''' appending the account name, or the name and a relative path, to this string.
    ''' </summary>
    Private ReadOnly utilisateurs As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/Utilisateur/"

    Public Sub New()
        ' xUnit creates a new instance of the class for each Fact, so this constructor runs before
        ' every test and Dispose runs after it.
        Ecran.Demarrer()
    End Sub

    ''' <summary>Les comptes créés par ces tests quittent le serveur, où d'autres tests comptent les comptes.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the four names these tests create are deleted. bob is the template that
        ' NouveauCompte copies, and he is left in place. The Exists check means a test that never
        ' created its account does not fail here.
        For Each nom In {"claire", "denis", "fanny", "gaston"}
            If Directory.Exists(utilisateurs & nom) Then Directory.Delete(utilisateurs & nom, True)
        Next
    End Sub

    ''' <summary>Un compte de plus sur le serveur, copié de bob (mot de passe « motdepasse »), avec son dossier pc.</summary>
    Private Sub NouveauCompte(nom As String)
        ' Because overwrite is True, a leftover folder with the same name does not stop the copy,
        ' and its files are replaced by bob's.
        My.Computer.FileSystem.CopyDirectory(utilisateurs & "bob", utilisateurs & nom, True)
        ' Se_connecter_puis_se_deconnecter expects a folder named after the machine to appear
        ' inside pc after connecting.
        Directory.CreateDirectory(utilisateurs & nom & "/pc")
    End Sub

    Private Sub OuvrirCompte()
        Calme()
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.OuvrirLesOptionToolStripMenuItem.PerformClick())
        ' If the wait fails, the assertion reports the last message shown, so a dialog raised
        ' while the options open shows up in the failure.
        Assert.True(Attendre(Function() Fenetres.Form3.Visible, 30), DernierMessage())
        Executer(Sub() Fenetres.Form3.ChromeTabcontrol1.SelectedTab = Fenetres.Form3.TabPage2)
    End Sub

    Private Sub Fermer()
        Calme()
        FermerParametres()
    End Sub

    <Fact>
    Public Sub Creer_un_compte_l_enregistre_sur_le_serveur()
        OuvrirCompte()
        ' Button12 switches from the login fields to the registration fields. Clicking it again,
        ' as the refusal test does, switches back.
        Executer(Sub() Fenetres.Form3.Button12.PerformClick())
        CliquerLien(Function() Fenetres.Form3.LinkLabel1)
        Assert.True(Attendre(Function() Fenetres.condition_d_utilisation.Visible))
        Executer(Sub() Fenetres.condition_d_utilisation.Close())
        ' The last argument is the terms checkbox. With False, Button6 refuses with the conditions
        ' message, as the next test checks.
        Remplir("claire", "motdepasse", "claire@exemple.fr", True)
        Executer(Sub() Fenetres.Form3.Button6.PerformClick())
        Assert.True(Attendre(Function() DernierMessage().StartsWith("Votre compte: claire a bien été créer"), 30), DernierMessage())
        ' Some entries are files and others are folders, so either existence check passing is
        ' enough.
        For Each chemin In {"pc/index.php", "Dirve/index.php", "Dictée", "driveattfile", "playlist", "pass.txt", "mail.txt", "historique.txt", "co.zip"}
            Assert.True(File.Exists(utilisateurs & "claire/" & chemin) Or Directory.Exists(utilisateurs & "claire/" & chemin), chemin)
        Next
        Assert.Equal({"0", "2"}, File.ReadAllLines(utilisateurs & "claire/setting.txt"))
        ' crypté comme celui de bob, qui a le même mot de passe et se connecte avec
        Assert.Equal(File.ReadAllLines(utilisateurs & "bob/pass.txt"), File.ReadAllLines(utilisateurs & "claire/pass.txt"))
        ' retour à la connexion, le nom déjà rempli
        Assert.Equal("claire", Executer(Function() Fenetres.Form3.TextBox7.Text))
        ' And evaluates both sides. TextBox7 must be visible and TextBox4 hidden at the same time.
        Assert.True(Executer(Function() Fenetres.Form3.TextBox7.Visible And Not Fenetres.Form3.TextBox4.Visible))
        Fermer()
    End Sub

    <Fact>
    Public Sub L_inscription_refuse_les_conditions_non_acceptees_et_un_nom_pris()
        ' bob's mail is read first so that the test can show that the refused registration under
        ' his name left his mail.txt unchanged.
        Dim mail = File.ReadAllText(utilisateurs & "bob/mail.txt")
        OuvrirCompte()
        Executer(Sub() Fenetres.Form3.Button12.PerformClick())
        Remplir("bob", "secret", "bob@exemple.fr", False)
        Executer(Sub() Fenetres.Form3.Button6.PerformClick())
        ' This refusal is checked immediately after the click. The taken-name refusal below is
        ' only waited for, with a limit of 30.
        Assert.Equal("Merci d'accepter les conditions d'utilisation", DernierMessage())
        Remplir("bob", "secret", "bob@exemple.fr", True)
        Executer(Sub() Fenetres.Form3.Button6.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Le nom: bob est déjà utiliser", 30), DernierMessage())
        Assert.Equal(mail, File.ReadAllText(utilisateurs & "bob/mail.txt"))
        ' retour à la connexion
        Executer(Sub() Fenetres.Form3.Button12.PerformClick())
        ' This clears the names, password, mail and terms box so that the shared Form3 holds none
        ' of bob's entries afterwards.
        Remplir("", "", "", False)
        Fermer()
    End Sub

    <Fact>
    Public Sub Se_connecter_puis_se_deconnecter()
        NouveauCompte("denis")
        ' The per-machine folder must exist after connecting and must be gone after disconnecting.
        Dim pc = utilisateurs & "denis/pc/" & My.Computer.Name
        Connecter("denis")
        ' While connected, compteco holds the account name on its first line, and it holds "0"
        ' after disconnecting.
        Assert.Equal("denis", File.ReadAllLines(variable.compteco)(0))
        ' comtpeco2 reads "1" when connected. It reads "0" after a refused password in the next
        ' test.
        Assert.Equal("1", File.ReadAllLines(variable.comtpeco2)(0))
        Assert.True(File.Exists(pc & "/info.txt"))
        ' co.zip must be empty (length 0) once the connection is done.
        Assert.Equal(0, New FileInfo(utilisateurs & "denis/co.zip").Length)
        Assert.True(Executer(Function() Fenetres.Form1.DriveToolStripMenuItem.Available))
        ' rouvertes, les options montrent le compte connecté
        OuvrirCompte()
        ' When an account is connected, the options show Panel2 instead of Panel1.
        Assert.True(Executer(Function() Fenetres.Form3.Panel2.Visible And Not Fenetres.Form3.Panel1.Visible))
        Assert.Equal("denis", Executer(Function() Fenetres.Form3.Label21.Text))

        Fermer()
        Deconnecter("denis")
        Assert.Equal("0", File.ReadAllLines(variable.compteco)(0))
        Assert.False(Directory.Exists(pc))
    End Sub

    <Fact>
    Public Sub La_connexion_refuse_un_compte_inconnu_et_un_mauvais_mot_de_passe()
        NouveauCompte("fanny")
        OuvrirCompte()
        Executer(Sub() Fenetres.Form3.TextBox7.Text = "personne")
        Executer(Sub() Fenetres.Form3.Button11.PerformClick())
        ' An unknown name is refused right after Button11 without any wait, and no password has
        ' been typed for it.
        Assert.Equal("Le compte: personne n'existe pas", DernierMessage())
        Executer(Sub()
                     Fenetres.Form3.TextBox7.Text = "fanny"
                     Fenetres.Form3.TextBox8.Text = "faux"
                 End Sub)
        Lancer(Sub() Fenetres.Form3.Button11.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Mots de passe incorrect", 30), DernierMessage())
        ' After a wrong password, Form185 must end up hidden as well as the message being shown.
        Assert.True(Attendre(Function() Not Fenetres.Form185.Visible))
        Assert.Equal("0", File.ReadAllLines(variable.comtpeco2)(0))
        ' A refused login creates no folder for this machine.
        Assert.False(Directory.Exists(utilisateurs & "fanny/pc/" & My.Computer.Name))
        ' The wrong password is removed so that it does not stay in TextBox8 for later tests.
        Executer(Sub() Fenetres.Form3.TextBox8.Clear())
        Fermer()
    End Sub

    <Fact>
    Public Sub Le_mot_de_passe_oublie_part_par_courrier()
        NouveauCompte("gaston")
        Dim courrier = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/courrier"
        ' The mail folder is counted beforehand so that the check after the click can require
        ' exactly one new file.
        Dim avant = Directory.GetFiles(courrier).Length
        OuvrirCompte()
        Executer(Sub() Fenetres.Form3.TextBox7.Text = "gaston")
        CliquerLien(Function() Fenetres.Form3.LinkLabel2)
        Assert.True(Attendre(Function() DernierMessage() = "Votre mot de passe a été envoyé sur votre l'adresse mail", 30), DernierMessage())
        ' The most recently written file in the mail folder is taken as the mail that was sent. It
        ' must contain the account name and bob's copied password.
        Dim mail = File.ReadAllText(Directory.GetFiles(courrier).OrderBy(Function(f) File.GetLastWriteTime(f)).Last())
        Assert.Equal(avant + 1, Directory.GetFiles(courrier).Length)
        Assert.Contains("gaston", mail)
        Assert.Contains("motdepasse", mail)
        Fermer()
    End Sub
End Class
