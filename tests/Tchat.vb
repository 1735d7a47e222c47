''' <summary>
''' Le tchat en ligne (Option > Tchat en ligne de Form1, connecté par l'onglet compte de Form3): demandes
''' d'amis, messages, « en train d'écrire », suppression d'un ami. L'autre compte agit soit par une
''' connexion à son nom, soit en écrivant sur le serveur ce que son propre lecteur y écrirait.
''' </summary>
Public Class Tchat
    Implements IDisposable

    ''' <summary>
    ''' Root of the server tree: the LECTEUR_SERVEUR environment variable with "/arbre/" appended.
    ''' The chat paths in these tests are this prefix plus a relative path, so Serveur only
    ''' concatenates.
    ''' </summary>
    Private Shared ReadOnly arbre As String = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/arbre/"
    ''' <summary>
    ''' Fixed discussion code. Amis uses it as the folder name under message/ and as the first line
    ''' of each friend's code.txt, and the tests compare Label5 and paths against it, so it must
    ''' match what Amis writes.
    ''' </summary>
    Private Const code As String = "202401010000001234"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor is the per-test setup. It
    ''' starts the app through Ecran, then wipes the chat state on the server so no test sees
    ''' friends folders or discussions left by another.
    ''' </summary>
    Public Sub New()
        Ecran.Demarrer()
        ' chaque test part d'un serveur sans tchat: ni dossiers amis, ni discussions
        For Each nom In {"alice", "bob"}
            ' The delete is recursive because amis holds nested folders per contact, and a plain
            ' delete fails on a non-empty directory. Checking existence first keeps an account
            ' without amis from throwing.
            If Directory.Exists(arbre & "Utilisateur/" & nom & "/amis") Then Directory.Delete(arbre & "Utilisateur/" & nom & "/amis", True)
        Next
        ' Each subfolder of message is a discussion; the message folder itself is kept and only
        ' its contents go. GetDirectories throws if message does not exist, so the server tree
        ' must already contain it.
        For Each discussion In Directory.GetDirectories(arbre & "message")
            Directory.Delete(discussion, True)
        Next
        OublierMessages()
    End Sub

    ''' <summary>
    ''' Teardown closes the chat window if a test left it open. It then reads the first line of the
    ''' compteco file: "0" is left as is, and any other value is passed to Deconnecter.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Executer(Sub() If Fenetres.tchat.Visible Then Fenetres.tchat.Close())
        If File.ReadAllLines(variable.compteco)(0) <> "0" Then Deconnecter(File.ReadAllLines(variable.compteco)(0))
    End Sub

    ''' <summary>
    ''' Opens the chat the way a user does, through Form1's Tchat en ligne menu item, and waits for
    ''' the window. On timeout the assertion text joins all collected messages, so a refusal dialog
    ''' shows in the failure. It returns the form for the test to drive.
    ''' </summary>
    Private Shared Function Ouvrir() As lecteur_média.tchat
        Lancer(Sub() Fenetres.Form1.TchatEnLigneToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.tchat.Visible), String.Join(" | ", Messages))
        Return Executer(Function() Fenetres.tchat)
    End Function

    ''' <summary>
    ''' Example: Serveur("message/x/message.txt") gives arbre &amp; "message/x/message.txt".
    ''' </summary>
    Private Shared Function Serveur(chemin As String) As String
        Return arbre & chemin
    End Function

    ''' <summary>Les dossiers amis d'un compte qui a déjà ouvert le tchat (addamis).</summary>
    Private Shared Sub DossiersAmis(nom As String)
        ' These are the three folders the chat creates on first opening;
        ' La_demande_vers_un_compte_qui_n_a_jamais_ouvert_le_tchat_est_refusee shows a request to
        ' an account without them is refused. CreateDirectory does nothing if a folder exists, so
        ' repeated calls are harmless.
        For Each dossier In {"mes amis", "demandes d'amis", "demandes d'amis en attentes"}
            Directory.CreateDirectory(Serveur($"Utilisateur/{nom}/amis/{dossier}"))
        Next
    End Sub

    ''' <summary>alice et bob amis, comme l'acceptation (addmessage) l'écrit: la discussion et son code chez chacun.</summary>
    Private Shared Sub Amis()
        DossiersAmis("alice")
        DossiersAmis("bob")
        ' Each user gets a subfolder in the discussion with a status file starting at "0". The
        ' typing test later writes "1" into bob's to trigger the "en train d'écrire" label.
        For Each nom In {"alice", "bob"}
            Directory.CreateDirectory(Serveur($"message/{code}/{nom}"))
            File.WriteAllText(Serveur($"message/{code}/{nom}/{nom}.txt"), "0" & vbCrLf)
        Next
        ' An empty message.txt matches what a real acceptance leaves, as checked in
        ' Accepter_la_demande_depuis_l_autre_compte.
        File.WriteAllText(Serveur($"message/{code}/message.txt"), "")
        ' Each pair is (owner, friend): alice lists bob and bob lists alice. Each side gets a
        ' code.txt whose first line is the shared code, so both resolve to the same discussion
        ' folder.
        For Each paire In {({"alice", "bob"}), ({"bob", "alice"})}
            Directory.CreateDirectory(Serveur($"Utilisateur/{paire(0)}/amis/mes amis/{paire(1)}"))
            File.WriteAllText(Serveur($"Utilisateur/{paire(0)}/amis/mes amis/{paire(1)}/code.txt"), code & vbCrLf)
        Next
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the items as a string array, so assertions compare values rather than a
    ''' live collection. Cast(Of String) throws if an item is not a String.
    ''' </summary>
    Private Shared Function Liste(l As ListBox) As String()
        Return Executer(Function() l.Items.Cast(Of String).ToArray())
    End Function

    <Fact>
    Public Sub Le_tchat_s_ouvre_depuis_Form1_cree_les_dossiers_amis_et_suit_les_demandes()
        Connecter("alice")
        ' serveur indisponible: pas de tchat
        File.WriteAllText(Serveur("player/server temps.txt"), "1")
        ' Writing "1" to player/server temps.txt makes the menu click refuse the chat as server
        ' unavailable. Finally puts back "0" even if an assertion fails; otherwise later tests
        ' would see the server as down.
        Try
            Lancer(Sub() Fenetres.Form1.TchatEnLigneToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le serveur de lecteur média est indisponible"))
            Assert.False(Executer(Function() Fenetres.tchat.Visible))
        Finally
            File.WriteAllText(Serveur("player/server temps.txt"), "0")
        End Try

        ' Once "0" is restored, opening succeeds. variable.opentchat is 1 while the window is open
        ' and back to 0 after Close.
        Dim t = Ouvrir()
        Assert.Equal(1, variable.opentchat)
        For Each dossier In {"mes amis", "demandes d'amis", "demandes d'amis en attentes"}
            ' The folders appear after the window is shown, hence Attendre rather than a direct
            ' check; the folder name is the failure text.
            Assert.True(Attendre(Function() Directory.Exists(Serveur("Utilisateur/alice/amis/" & dossier))), dossier)
        Next
        Assert.Empty(Liste(t.ListBox1))
        Assert.Empty(Liste(t.ListBox3))
        ' une demande de bob arrive pendant que le tchat est ouvert: la liste se rafraîchit (Timer44)
        Directory.CreateDirectory(Serveur("Utilisateur/alice/amis/demandes d'amis/bob"))
        ' A request is just a folder named after the sender under demandes d'amis. The open window
        ' must pick it up by itself, and the tray balloon counts it.
        Assert.True(Attendre(Function() t.ListBox3.Items.Contains("bob"), 10))
        ' The balloon text is matched exactly. The refresh while open gives lowercase "nouvelle",
        ' while opening with a pending request in Accepter_la_demande_depuis_l_autre_compte gives
        ' "Nouvelle".
        Assert.Equal("Vous avez: 1 nouvelle demande d'amis", Executer(Function() Fenetres.Form1.NotifyIcon1.BalloonTipText))
        Executer(Sub() t.Close())
        Assert.Equal(0, variable.opentchat)

        ' rouvert, les dossiers existent: les listes viennent du serveur dès l'ouverture
        t = Ouvrir()
        ' On reopening the folders already exist, so ListBox3 is filled from the server without
        ' waiting.
        Assert.Equal({"bob"}, Liste(t.ListBox3))
    End Sub

    <Fact>
    Public Sub Envoyer_une_demande_d_amis()
        ' Only bob gets folders here, so he counts as having opened the chat; alice's come from
        ' her own opening.
        DossiersAmis("bob")
        Connecter("alice")
        Dim t = Ouvrir()
        RepondreTexte("bob")
        Lancer(Sub() t.ToolStripMenuItem2.PerformClick())
        ' A sent request writes two folders: alice under bob's demandes d'amis and bob under
        ' alice's demandes d'amis en attentes. The pending list, ListBox4, then shows bob.
        Assert.True(Attendre(Function() DernierMessage() = "Votre demande d'amis a bien été envoyée à bob", 20), String.Join(" | ", Messages))
        Assert.True(Directory.Exists(Serveur("Utilisateur/bob/amis/demandes d'amis/alice")))
        Assert.True(Directory.Exists(Serveur("Utilisateur/alice/amis/demandes d'amis en attentes/bob")))
        Assert.True(Attendre(Function() t.ListBox4.Items.Contains("bob")))

        ' une deuxième fois, un compte inconnu, soi-même
        For Each cas In {("bob", "Vous avez déjà envoyé une demande d'amis à bob"), ("personne", "Le compte: personne n'existe pas"),
                         ("alice", "Vous ne pouvez pas vous ajouter vous-même")}
            ' With bob's request now pending, three refusals are checked in order: a repeat
            ' request, an unknown account and one's own name. Each must give its exact message.
            RepondreTexte(cas.Item1)
            Lancer(Sub() t.ToolStripMenuItem2.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = cas.Item2), DernierMessage())
        Next
    End Sub

    <Fact>
    Public Sub La_demande_vers_un_compte_qui_n_a_jamais_ouvert_le_tchat_est_refusee()
        Connecter("alice")
        Dim t = Ouvrir()
        RepondreTexte("bob")
        Lancer(Sub() t.ToolStripMenuItem2.PerformClick())
        ' The constructor removed bob's amis folder, so the request is refused and alice gets no
        ' pending folder for bob.
        Assert.True(Attendre(Function() DernierMessage() = "bob n'a pas encore ouvert le tchat en ligne, réessayez plus tard", 20), DernierMessage())
        Assert.False(Directory.Exists(Serveur("Utilisateur/alice/amis/demandes d'amis en attentes/bob")))
    End Sub

    <Fact>
    Public Sub Accepter_la_demande_depuis_l_autre_compte()
        ' la demande d'alice, comme son lecteur l'a envoyée
        DossiersAmis("alice")
        ' The server is laid out as alice's player leaves it after sending.
        DossiersAmis("bob")
        Directory.CreateDirectory(Serveur("Utilisateur/bob/amis/demandes d'amis/alice"))
        Directory.CreateDirectory(Serveur("Utilisateur/alice/amis/demandes d'amis en attentes/bob"))
        Connecter("bob")
        Dim t = Ouvrir()
        Assert.Equal({"alice"}, Liste(t.ListBox3))
        Assert.Equal("Vous avez: 1 Nouvelle demande d'amis", Executer(Function() Fenetres.Form1.NotifyIcon1.BalloonTipText))
        ' Clicking accept with nothing selected in ListBox3 only shows a prompt.
        Lancer(Sub() t.ToolStripMenuItem3.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Merci de sélectionnez une demande d'amis"))

        Executer(Sub() t.ListBox3.SelectedItem = "alice")
        Lancer(Sub() t.ToolStripMenuItem3.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "alice est maintenant vôtre amis", 20), String.Join(" | ", Messages))
        ' Acceptance writes a code.txt on each side with the same first line, c. The folder named
        ' c holds an empty message.txt and two status files at "0", the same layout Amis builds by
        ' hand.
        Dim c = File.ReadAllLines(Serveur("Utilisateur/bob/amis/mes amis/alice/code.txt"))(0)
        Assert.Equal(c, File.ReadAllLines(Serveur("Utilisateur/alice/amis/mes amis/bob/code.txt"))(0))
        Assert.Equal("", File.ReadAllText(Serveur($"message/{c}/message.txt")))
        Assert.Equal("0", File.ReadAllText(Serveur($"message/{c}/alice/alice.txt")).Trim())
        Assert.Equal("0", File.ReadAllText(Serveur($"message/{c}/bob/bob.txt")).Trim())
        ' Both request folders are consumed, and alice moves from ListBox3 to ListBox1 and
        ' ListBox2.
        Assert.False(Directory.Exists(Serveur("Utilisateur/bob/amis/demandes d'amis/alice")))
        Assert.False(Directory.Exists(Serveur("Utilisateur/alice/amis/demandes d'amis en attentes/bob")))
        Assert.True(Attendre(Function() t.ListBox3.Items.Count = 0))
        Assert.Equal({"alice"}, Liste(t.ListBox1))
        Assert.Equal({"alice"}, Liste(t.ListBox2))
        Assert.False(File.Exists(variable.cozip & "code.txt"))
    End Sub

    <Fact>
    Public Sub Refuser_une_demande_d_amis()
        DossiersAmis("alice")
        DossiersAmis("bob")
        Directory.CreateDirectory(Serveur("Utilisateur/bob/amis/demandes d'amis/alice"))
        Directory.CreateDirectory(Serveur("Utilisateur/alice/amis/demandes d'amis en attentes/bob"))
        Connecter("bob")
        Dim t = Ouvrir()
        Executer(Sub() t.ListBox3.SelectedItem = "alice")
        ' The first click, without Repondre, gives "Action annuler" and keeps the request. After
        ' Repondre(DialogResult.Yes), the second click removes both folders and adds nobody to
        ' ListBox2.
        Lancer(Sub() t.ToolStripMenuItem4.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Action annuler"))
        Assert.True(Directory.Exists(Serveur("Utilisateur/bob/amis/demandes d'amis/alice")))
        Repondre(DialogResult.Yes)
        Lancer(Sub() t.ToolStripMenuItem4.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "La demande d'amis de alice a bien été refusée", 20), DernierMessage())
        Assert.False(Directory.Exists(Serveur("Utilisateur/bob/amis/demandes d'amis/alice")))
        Assert.False(Directory.Exists(Serveur("Utilisateur/alice/amis/demandes d'amis en attentes/bob")))
        Assert.True(Attendre(Function() t.ListBox3.Items.Count = 0))
        Assert.Empty(Liste(t.ListBox2))
    End Sub

    <Fact>
    Public Sub Les_messages_vont_dans_les_deux_sens()
        Amis()
        Connecter("alice")
        Dim t = Ouvrir()
        Dim discussion = Serveur($"message/{code}/message.txt")
        Executer(Sub() t.ListBox1.SelectedItem = "bob")
        ' Selecting bob loads the discussion: Label5 shows its code and TextBox2 becomes enabled.
        ' Only then do the send checks below make sense.
        Assert.True(Attendre(Function() t.Label5.Text = code AndAlso t.TextBox2.Enabled))
        ' With TextBox2 empty, the click on PictureBox1 is refused.
        Lancer(Sub() Lever(t.PictureBox1, "OnClick", EventArgs.Empty))
        Assert.True(Attendre(Function() DernierMessage() = "Vous ne pouvez pas rien envoyer"))

        Executer(Sub()
                     t.TextBox2.Text = "bonjour bob"
                     Lever(t.PictureBox1, "OnClick", EventArgs.Empty)
                 End Sub)
        ' Sending appends vbCrLf & "alice: " & text to message.txt. From the empty file this gives
        ' vbCrLf & "alice: bonjour bob", and TextBox2 is cleared.
        Assert.Equal(vbCrLf & "alice: bonjour bob", File.ReadAllText(discussion))
        Assert.Equal("", Executer(Function() t.TextBox2.Text))
        ' bob répond: son lecteur ajoute sa ligne à message.txt, que le tchat d'alice relit (Timer26)
        File.WriteAllText(discussion, File.ReadAllText(discussion) & vbCrLf & "bob: salut alice")
        ' Bob's line only appears once the window rereads the file, hence the wait.
        Assert.True(Attendre(Function() t.TextBox1.Text.EndsWith("bob: salut alice")))
        ' alice répond avec Entrée
        Executer(Sub()
                     t.TextBox2.Text = "ça va ?"
                     Lever(t.TextBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 End Sub)
        Assert.Equal(vbCrLf & "alice: bonjour bob" & vbCrLf & "bob: salut alice" & vbCrLf & "alice: ça va ?", File.ReadAllText(discussion))
        ' bob écrit juste avant qu'alice envoie, avant que son tchat relise la discussion: les deux lignes restent
        Executer(Sub()
                     ' The append and the send run in one Executer call, so the window cannot
                     ' reread the file in between. The assertion requires bob's "oui" to stay
                     ' before "alice: super", so sending must append to the file's current
                     ' content.
                     File.AppendAllText(discussion, vbCrLf & "bob: oui")
                     t.TextBox2.Text = "super"
                     Lever(t.TextBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 End Sub)
        Assert.EndsWith("bob: salut alice" & vbCrLf & "alice: ça va ?" & vbCrLf & "bob: oui" & vbCrLf & "alice: super", File.ReadAllText(discussion))
        ' Effacer les messages vide la discussion sur le serveur
        Repondre(DialogResult.Yes)
        ' ToolStripMenuItem5, confirmed with Yes, empties message.txt; Trim accepts leftover line
        ' breaks.
        Lancer(Sub() t.ToolStripMenuItem5.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Les messages avec: bob a bien été supprimer"), DernierMessage())
        Assert.Equal("", File.ReadAllText(discussion).Trim())
    End Sub

    <Fact>
    Public Sub En_train_d_ecrire_dans_les_deux_sens()
        Amis()
        Connecter("alice")
        Dim t = Ouvrir()
        Executer(Sub() t.ListBox1.SelectedItem = "bob")
        ' Waiting for Label5 makes sure the discussion is loaded before the status files are used.
        Assert.True(Attendre(Function() t.Label5.Text = code))
        ' bob écrit: son lecteur met 1 dans son fichier; alice le voit (Timer27)
        File.WriteAllText(Serveur($"message/{code}/bob/bob.txt"), "1" & vbCrLf)
        ' A first line of "1" in bob's status file shows the typing label on alice's side; "0"
        ' clears it.
        Assert.True(Attendre(Function() t.Label6.Text = "bob est en train d'écrire..."))
        File.WriteAllText(Serveur($"message/{code}/bob/bob.txt"), "0" & vbCrLf)
        Assert.True(Attendre(Function() t.Label6.Text = ""))
        ' alice écrit, puis efface
        Dim alice = Serveur($"message/{code}/alice/alice.txt")
        ' Any text in TextBox2 writes "1" to alice's own status file, and an empty box writes "0".
        ' The checks do not wait, so the write happens during the text change.
        Executer(Sub() t.TextBox2.Text = "b")
        Assert.Equal("1", File.ReadAllText(alice).Trim())
        Executer(Sub() t.TextBox2.Text = "")
        Assert.Equal("0", File.ReadAllText(alice).Trim())
    End Sub

    <Fact>
    Public Sub Supprimer_un_ami()
        Amis()
        ' Mails sent by the app land as files in this folder. Counting them first lets the test
        ' check that exactly one is added.
        Dim courrier = Environment.GetEnvironmentVariable("LECTEUR_SERVEUR") & "/courrier"
        Dim avant = Directory.GetFiles(courrier).Length
        Connecter("alice")
        Dim t = Ouvrir()
        Lancer(Sub() t.ToolStripMenuItem1.PerformClick())
        ' With nothing selected in ListBox2 there is only a prompt. With bob selected but no
        ' Repondre, the click cancels and the discussion remains.
        Assert.True(Attendre(Function() DernierMessage() = "Merci de sélectionnez un ami"))
        Executer(Sub() t.ListBox2.SelectedItem = "bob")
        Lancer(Sub() t.ToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() DernierMessage() = "Action annuler"))
        Assert.True(Directory.Exists(Serveur($"message/{code}")))

        ' la discussion ne s'efface pas tout de suite (Timer32 réessaie) et le choix de la liste est retiré entre-temps:
        ' la suppression va au bout pour bob
        File.Delete(Serveur($"message/{code}/message.txt"))
        ' With message.txt removed, the deletion cannot finish at once and Timer32 retries.
        ' Clearing ListBox2 in the meantime checks that the retry still targets bob; recreating
        ' the file lets it complete.
        Repondre(DialogResult.Yes)
        Lancer(Sub() t.ToolStripMenuItem1.PerformClick())
        Assert.True(Attendre(Function() t.Timer32.Enabled))
        Executer(Sub() t.ListBox2.ClearSelected())
        File.WriteAllText(Serveur($"message/{code}/message.txt"), "")
        ' Completion removes the discussion folder and both mes amis entries, and the messages
        ' include the notice that bob is no longer a friend.
        Assert.True(Attendre(Function() DernierMessage() = "Vos message von être supprimer", 30), String.Join(" | ", Messages))
        Assert.Contains("L’utilisateur: bob n'est plus votre ami", Messages)
        Assert.False(Directory.Exists(Serveur($"message/{code}")))
        Assert.False(Directory.Exists(Serveur("Utilisateur/alice/amis/mes amis/bob")))
        Assert.False(Directory.Exists(Serveur("Utilisateur/bob/amis/mes amis/alice")))
        Assert.True(Attendre(Function() t.ListBox2.Items.Count = 0))
        ' The newest file by write time is taken as the mail just sent, and its text must name the
        ' deleted discussion code.
        Dim mail = Directory.GetFiles(courrier).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        Assert.Equal(avant + 1, Directory.GetFiles(courrier).Length)
        Assert.Contains("nouvelle conversaton a supprimer: " & code, File.ReadAllText(mail))

        ' le serveur de courrier ne répond pas comme prévu: l'échec est dit et la suppression se termine
        Amis()
        ' The friendship is rebuilt on disk, and the window is reopened so its lists come from the
        ' server.
        Executer(Sub() t.Close())
        t = Ouvrir()
        Executer(Sub() t.ListBox2.SelectedItem = "bob")
        ' A callback returning False rejects every server certificate for connections validated
        ' through ServicePointManager, so the mail cannot go out. Finally resets it to Nothing so
        ' later tests get default validation.
        Net.ServicePointManager.ServerCertificateValidationCallback = Function() False
        Try
            OublierMessages()
            Repondre(DialogResult.Yes)
            Lancer(Sub() t.ToolStripMenuItem1.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Vos message von être supprimer", 30), String.Join(" | ", Messages))
        Finally
            Net.ServicePointManager.ServerCertificateValidationCallback = Nothing
        End Try
        ' Even with the mail failing, the friend's folder is removed.
        Assert.False(Directory.Exists(Serveur("Utilisateur/alice/amis/mes amis/bob")))
    End Sub
End Class
