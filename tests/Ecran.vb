Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Fait tourner le lecteur sur un seul fil d'interface, comme le programme, et répond à ses boîtes de message.
''' </summary>
Public Module Ecran
    Private fil As Thread
    Private porteur As Control
    Private ReadOnly verrou As New Object
    Private ReadOnly réponsesEnAttente As New Queue(Of DialogResult)
    Private ReadOnly fichiersEnAttente As New Queue(Of String)
    Private ReadOnly textesEnAttente As New Queue(Of String)
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Démarre le lecteur une seule fois: Form4, puis Form11 qui ouvre Form1.
    ''' </summary>
    Public Sub Demarrer()
        SyncLock verrou
            If fil IsNot Nothing Then Exit Sub
            Dim prêt As New ManualResetEvent(False)
            fil = New Thread(Sub()
                                 porteur = New Control()
                                 porteur.CreateControl()
                                 Dim h = porteur.Handle
                                 Dim minuteur As New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler minuteur.Tick, AddressOf RepondreAuxMessages
                                 minuteur.Start()
                                 prêt.Set()
                                 Application.Run()
                             End Sub)
            fil.SetApartmentState(ApartmentState.STA)
            fil.IsBackground = True
            fil.Start()
            ' À la fin du lanceur (résultats écrits), Mono interrompt ce fil et l'attend; un test échoué peut le laisser
            ' dans une fenêtre modale dont un minuteur attend le réseau sans fin: le processus se termine sans l'attendre.
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Diagnostics.Process.GetCurrentProcess().Kill()
            prêt.WaitOne()
        End SyncLock
        ' L'écran de bienvenue (Form77) a déjà été vu: « Ne plus afficher » (startpage à 22).
        Directory.CreateDirectory(variable.repertoire)
        File.WriteAllText(variable.startpage, "22" & vbCrLf)
        Lancer(Sub() lecteur_média.My.MyProject.Forms.Form4.Show())
        If Not Attendre(Function() lecteur_média.My.MyProject.Forms.Form1.Visible, 60) Then
            Throw New Exception("Form1 ne s'est pas ouverte: " & String.Join(" | ", Messages))
        End If
    End Sub

    Friend ReadOnly Property Fenetres As lecteur_média.My.MyProject.MyForms
        Get
            Return lecteur_média.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Exécute sur le fil d'interface et attend la fin.</summary>
    Public Sub Executer(action As Action)
        porteur.Invoke(action)
    End Sub

    Public Function Executer(Of T)(fonction As Func(Of T)) As T
        Return CType(porteur.Invoke(fonction), T)
    End Function

    ''' <summary>Exécute sur le fil d'interface sans attendre (pour ce qui ouvre une fenêtre modale).</summary>
    Public Sub Lancer(action As Action)
        porteur.BeginInvoke(action)
    End Sub

    ''' <summary>Lève un événement protégé d'un contrôle (clic, glisser-déposer, touche, défilement), sur le fil de l'appel.</summary>
    Public Sub Lever(controle As Object, methode As String, e As EventArgs)
        controle.GetType().GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(controle, {e})
    End Sub

    ''' <summary>Un clic sur un contrôle sans PerformClick (liste, image): son événement Click, sur le fil d'interface.</summary>
    Public Sub Cliquer(controle As Control)
        Executer(Sub() Lever(controle, "OnClick", EventArgs.Empty))
    End Sub

    ''' <summary>Un son muet de tant d'octets (8000 par seconde), que le lecteur remplaçant lit jusqu'au bout.</summary>
    Public Sub EcrireSon(chemin As String, octets As Integer)
        Using w As New BinaryWriter(File.Create(chemin))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + octets) : w.Write("WAVEfmt ".ToCharArray()) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(octets) : w.Write(New Byte(octets - 1) {})
        End Using
    End Sub

    ''' <summary>Le dépôt d'un fichier glissé sur un contrôle.</summary>
    Public Function Depot(fichier As String) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, {fichier}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
    End Function

    ''' <summary>Connexion par l'onglet compte des paramètres (mot de passe des comptes de départ: motdepasse).</summary>
    Public Sub Connecter(compte As String)
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.OuvrirLesOptionToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form3.Visible))
        Executer(Sub()
                     Fenetres.Form3.ChromeTabcontrol1.SelectedTab = Fenetres.Form3.TabPage2
                     Fenetres.Form3.TextBox7.Text = compte
                     Fenetres.Form3.TextBox8.Text = "motdepasse"
                 End Sub)
        Lancer(Sub() Fenetres.Form3.Button11.PerformClick())
        Assert.True(Attendre(Function() Messages.Contains("Vous êtes bien connecter au compte: " & compte), 30), String.Join(" | ", Messages))
        FermerParametres()
    End Sub

    ''' <summary>Inscription par l'onglet compte des paramètres (Créer un compte), mot de passe motdepasse.</summary>
    Public Sub Inscrire(compte As String)
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.OuvrirLesOptionToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form3.Visible))
        Executer(Sub()
                     Fenetres.Form3.ChromeTabcontrol1.SelectedTab = Fenetres.Form3.TabPage2
                     Fenetres.Form3.Button12.PerformClick()
                 End Sub)
        Remplir(compte, "motdepasse", compte & "@exemple.fr", True)
        Lancer(Sub() Fenetres.Form3.Button6.PerformClick())
        Assert.True(Attendre(Function() Messages.Contains("Votre compte: " & compte & " a bien été créer" & vbNewLine & "Vous pouvez maintenant vous connecter"), 30), String.Join(" | ", Messages))
        FermerParametres()
    End Sub

    ''' <summary>Le formulaire d'inscription de l'onglet compte: nom, mot de passe, adresse et case des conditions.</summary>
    Public Sub Remplir(nom As String, passe As String, mail As String, conditions As Boolean)
        Executer(Sub()
                     Dim f = Fenetres.Form3
                     f.TextBox4.Text = nom
                     f.TextBox5.Text = passe
                     f.TextBox6.Text = mail
                     f.CheckBox24.Checked = conditions
                 End Sub)
    End Sub

    ''' <summary>
    ''' Form3.Button13. La déconnexion relance le lecteur après 30 s (Form1.Timer13, puis End): le test l'en
    ''' empêche et remet le menu comme au redémarrage.
    ''' </summary>
    Public Sub Deconnecter(compte As String)
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.OuvrirLesOptionToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Fenetres.Form3.Visible))
        Executer(Sub() Fenetres.Form3.ChromeTabcontrol1.SelectedTab = Fenetres.Form3.TabPage2)
        Repondre(DialogResult.Yes)
        Lancer(Sub() Fenetres.Form3.Button13.PerformClick())
        Assert.True(Attendre(Function() Messages.Contains("Vous être bien déconnecter du compte: " & compte), 30), String.Join(" | ", Messages))
        Executer(Sub()
                     Fenetres.Form1.Timer13.Stop()
                     Fenetres.Form1.MenuStrip1.Enabled = True
                     Fenetres.Form1.DriveToolStripMenuItem.Visible = False
                     Fenetres.Form1.TchatEnLigneToolStripMenuItem.Visible = False
                 End Sub)
        FermerParametres()
        Assert.Equal("0", File.ReadAllLines(variable.comtpeco2)(0))
    End Sub

    ''' <summary>Form3 est modale: sous Mono, son ShowDialog finit un peu après Close; on l'attend avant de la rouvrir.</summary>
    Public Sub FermerParametres()
        Fermer(Function() Fenetres.Form3)
    End Sub

    ''' <summary>Cachée et sortie de sa boucle modale: elle peut être rouverte.</summary>
    Public Function Fermee(fenetre As Form) As Boolean
        Return Not fenetre.Visible AndAlso Not fenetre.Modal
    End Function

    ''' <summary>Ferme chaque fenêtre et attend la fin de son ShowDialog.</summary>
    Public Sub Fermer(ParamArray fenetres As Func(Of Form)())
        For Each fenetre In fenetres
            Executer(Sub() fenetre().Close())
            Assert.True(Attendre(Function() Fermee(fenetre())))
        Next
    End Sub

    Public Function Attendre(condition As Func(Of Boolean), Optional secondes As Integer = 15) As Boolean
        Dim fin = DateTime.Now.AddSeconds(secondes)
        Do
            If Executer(condition) Then Return True
            Thread.Sleep(100)
        Loop While DateTime.Now < fin
        Return False
    End Function

    ''' <summary>
    ''' Attend que les fenêtres modales déjà fermées aient fini leur ShowDialog: sous Mono, une fenêtre fermée
    ''' quitte Application.OpenForms tout de suite mais un nouveau ShowDialog échoue sans bruit jusque-là.
    ''' </summary>
    Public Sub Calme()
        Dim champs = GetType(lecteur_média.My.MyProject.MyForms).GetFields(BindingFlags.Public Or BindingFlags.Instance)
        Attendre(Function() Not champs.Select(Function(c) TryCast(c.GetValue(Fenetres), Form)).Any(Function(f) f IsNot Nothing AndAlso f.Modal AndAlso Not f.Visible))
    End Sub

    ''' <summary>Le clic sur un lien, sans attendre (il peut ouvrir une fenêtre modale).</summary>
    Public Sub CliquerLien(lien As Func(Of LinkLabel))
        Lancer(Sub() Lever(lien(), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(lien().Links(0))))
    End Sub

    ''' <summary>Les prochaines boîtes de message recevront ces réponses, dans l'ordre.</summary>
    Public Sub Repondre(ParamArray réponses As DialogResult())
        SyncLock réponsesEnAttente
            For Each r In réponses
                réponsesEnAttente.Enqueue(r)
            Next
        End SyncLock
    End Sub

    ''' <summary>Le prochain choix de fichier (ou de dossier) recevra ce chemin; sans chemin prévu, il est annulé.</summary>
    Public Sub RepondreFichier(chemin As String)
        SyncLock fichiersEnAttente
            fichiersEnAttente.Enqueue(chemin)
        End SyncLock
    End Sub

    ''' <summary>La prochaine InputBox recevra ce texte; sans texte prévu, elle est annulée.</summary>
    Public Sub RepondreTexte(texte As String)
        SyncLock textesEnAttente
            textesEnAttente.Enqueue(texte)
        End SyncLock
    End Sub

    Private Function Prochain(file As Queue(Of String)) As String
        SyncLock file
            Return If(file.Count > 0, file.Dequeue(), Nothing)
        End SyncLock
    End Function

    Public Function DernierMessage() As String
        SyncLock Messages
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End SyncLock
    End Function

    Public Sub OublierMessages()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Ferme chaque boîte de message ouverte: la réponse prévue, sinon Non pour une question et OK pour le reste.
    ''' </summary>
    Private Sub RepondreAuxMessages(sender As Object, e As EventArgs)
        Const prive = BindingFlags.NonPublic Or BindingFlags.Instance
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "DialogForm" Then
                Dim dialogue = f.GetType().GetField("owner", prive).GetValue(f)
                ' Mono lit le dossier sur un autre fil: fermer avant la fin de la lecture fait tomber le processus
                If TypeOf dialogue Is FileDialog Then
                    Dim vfs = GetType(FileDialog).GetField("vfs", prive).GetValue(dialogue)
                    Dim lecture = CType(vfs.GetType().GetField("worker", prive).GetValue(vfs), Thread)
                    If lecture IsNot Nothing AndAlso lecture.IsAlive Then Continue For
                End If
                Dim chemin = Prochain(fichiersEnAttente)
                If chemin Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                ElseIf TypeOf dialogue Is FileDialog Then
                    CType(GetType(FileDialog).GetField("fileNameComboBox", prive).GetValue(dialogue), ComboBox).Text = chemin
                    GetType(FileDialog).GetMethod("OnClickOpenSaveButton", prive).Invoke(dialogue, {Nothing, EventArgs.Empty})
                Else
                    GetType(FolderBrowserDialog).GetField("selectedPath", prive).SetValue(dialogue, chemin)
                    f.DialogResult = DialogResult.OK
                End If
                Continue For
            End If
            If f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox).Any() Then
                Dim texte = Prochain(textesEnAttente)
                If texte IsNot Nothing Then f.Controls.OfType(Of TextBox).First().Text = texte
                For Each bouton In f.Controls.OfType(Of Button)()
                    If bouton.Text = If(texte Is Nothing, "Cancel", "OK") Then bouton.PerformClick()
                Next
                Continue For
            End If
            If f.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim message = CStr(f.GetType().GetField("msgbox_text", prive).GetValue(f))
            Dim boutons = CType(f.GetType().GetField("msgbox_buttons", prive).GetValue(f), MessageBoxButtons)
            SyncLock Messages
                Messages.Add(message)
            End SyncLock
            Dim réponse As DialogResult = If(boutons = MessageBoxButtons.YesNo OrElse boutons = MessageBoxButtons.YesNoCancel, DialogResult.No, DialogResult.OK)
            SyncLock réponsesEnAttente
                If réponsesEnAttente.Count > 0 Then réponse = réponsesEnAttente.Dequeue()
            End SyncLock
            f.DialogResult = réponse
        Next
    End Sub
End Module
