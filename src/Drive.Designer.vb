Partial Class Drive
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Drive))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FichierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréerUnDossierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnvoyerUnFichierToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LireLeFichierSelectionnerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DéplacerVersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenomerLeFichierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualiserLesFichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréerUnDosierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnvoyerUnFichierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LireLeFichierSelectionnerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DéplacerVersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenomerLeFichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AccpterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefuserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChromeTabcontrol1 = New lecteur_média.ChromeTabcontrol()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ChromeTabcontrol1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem1, Me.PartagerToolStripMenuItem1, Me.ActualiserLesFichierToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(127, 70)
        '
        'FichierToolStripMenuItem1
        '
        Me.FichierToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CréerUnDossierToolStripMenuItem, Me.EnvoyerUnFichierToolStripMenuItem2, Me.TéléchargerLeFichierSelectionnerToolStripMenuItem2, Me.LireLeFichierSelectionnerToolStripMenuItem2, Me.DéplacerVersToolStripMenuItem1, Me.RenomerLeFichierToolStripMenuItem1, Me.SupprimerLeFichierSelectionnerToolStripMenuItem2, Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1})
        Me.FichierToolStripMenuItem1.Image = CType(resources.GetObject("FichierToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.FichierToolStripMenuItem1.Name = "FichierToolStripMenuItem1"
        Me.FichierToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.FichierToolStripMenuItem1.Text = "Fichier"
        '
        'CréerUnDossierToolStripMenuItem
        '
        Me.CréerUnDossierToolStripMenuItem.Image = CType(resources.GetObject("CréerUnDossierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CréerUnDossierToolStripMenuItem.Name = "CréerUnDossierToolStripMenuItem"
        Me.CréerUnDossierToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.CréerUnDossierToolStripMenuItem.Text = "Créer un dossier"
        '
        'EnvoyerUnFichierToolStripMenuItem2
        '
        Me.EnvoyerUnFichierToolStripMenuItem2.Image = CType(resources.GetObject("EnvoyerUnFichierToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.EnvoyerUnFichierToolStripMenuItem2.Name = "EnvoyerUnFichierToolStripMenuItem2"
        Me.EnvoyerUnFichierToolStripMenuItem2.Size = New System.Drawing.Size(331, 22)
        Me.EnvoyerUnFichierToolStripMenuItem2.Text = "Envoyer un fichier"
        '
        'TéléchargerLeFichierSelectionnerToolStripMenuItem2
        '
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem2.Image = CType(resources.GetObject("TéléchargerLeFichierSelectionnerToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem2.Name = "TéléchargerLeFichierSelectionnerToolStripMenuItem2"
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem2.Size = New System.Drawing.Size(331, 22)
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem2.Text = "Télécharger le fichier sélectionner"
        '
        'LireLeFichierSelectionnerToolStripMenuItem2
        '
        Me.LireLeFichierSelectionnerToolStripMenuItem2.Image = CType(resources.GetObject("LireLeFichierSelectionnerToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.LireLeFichierSelectionnerToolStripMenuItem2.Name = "LireLeFichierSelectionnerToolStripMenuItem2"
        Me.LireLeFichierSelectionnerToolStripMenuItem2.Size = New System.Drawing.Size(331, 22)
        Me.LireLeFichierSelectionnerToolStripMenuItem2.Text = "Lire le fichier sélectionner"
        '
        'DéplacerVersToolStripMenuItem1
        '
        Me.DéplacerVersToolStripMenuItem1.Image = CType(resources.GetObject("DéplacerVersToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DéplacerVersToolStripMenuItem1.Name = "DéplacerVersToolStripMenuItem1"
        Me.DéplacerVersToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.DéplacerVersToolStripMenuItem1.Text = "déplacer vers"
        '
        'RenomerLeFichierToolStripMenuItem1
        '
        Me.RenomerLeFichierToolStripMenuItem1.Image = CType(resources.GetObject("RenomerLeFichierToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RenomerLeFichierToolStripMenuItem1.Name = "RenomerLeFichierToolStripMenuItem1"
        Me.RenomerLeFichierToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.RenomerLeFichierToolStripMenuItem1.Text = "Renomer le fichier"
        '
        'SupprimerLeFichierSelectionnerToolStripMenuItem2
        '
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem2.Image = CType(resources.GetObject("SupprimerLeFichierSelectionnerToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem2.Name = "SupprimerLeFichierSelectionnerToolStripMenuItem2"
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem2.Size = New System.Drawing.Size(331, 22)
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem2.Text = "Supprimer le fichier sélectionner"
        '
        'SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1
        '
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Image = CType(resources.GetObject("SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Name = "SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1"
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1.Text = "Supprimer le dossier et son contenu sélectionnez"
        '
        'PartagerToolStripMenuItem1
        '
        Me.PartagerToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2, Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2, Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1})
        Me.PartagerToolStripMenuItem1.Image = CType(resources.GetObject("PartagerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PartagerToolStripMenuItem1.Name = "PartagerToolStripMenuItem1"
        Me.PartagerToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.PartagerToolStripMenuItem1.Text = "partager"
        '
        'CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2
        '
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2.Image = CType(resources.GetObject("CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2.Name = "CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2"
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2.Size = New System.Drawing.Size(444, 22)
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2.Text = "Créer un QR code/lient pour accéder au fichier"
        '
        'PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2
        '
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2.Image = CType(resources.GetObject("PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2.Name = "PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2"
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2.Size = New System.Drawing.Size(444, 22)
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2.Text = "Copier le fichier sélectionner avec un autre utilisateur de lecteur média"
        '
        'ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1
        '
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Image = CType(resources.GetObject("ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Name = "ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1"
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Size = New System.Drawing.Size(444, 22)
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Text = "parter le fichier avec un autre utilisateur de lecteur média"
        '
        'ActualiserLesFichierToolStripMenuItem
        '
        Me.ActualiserLesFichierToolStripMenuItem.Image = CType(resources.GetObject("ActualiserLesFichierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActualiserLesFichierToolStripMenuItem.Name = "ActualiserLesFichierToolStripMenuItem"
        Me.ActualiserLesFichierToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ActualiserLesFichierToolStripMenuItem.Text = "Actualiser"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "vidéo|*.mp4;*.mkv;*.ts;*.avi;*.mov;*.wmv|musique|*.mp3"
        Me.OpenFileDialog1.Title = "importation"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "enregisterer ou"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.PartagerToolStripMenuItem, Me.ActualiserToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(876, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CréerUnDosierToolStripMenuItem, Me.EnvoyerUnFichierToolStripMenuItem1, Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1, Me.LireLeFichierSelectionnerToolStripMenuItem1, Me.DéplacerVersToolStripMenuItem, Me.RenomerLeFichierToolStripMenuItem, Me.SupprimerLeFichierSelectionnerToolStripMenuItem1, Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem})
        Me.FichierToolStripMenuItem.Image = CType(resources.GetObject("FichierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'CréerUnDosierToolStripMenuItem
        '
        Me.CréerUnDosierToolStripMenuItem.Image = CType(resources.GetObject("CréerUnDosierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CréerUnDosierToolStripMenuItem.Name = "CréerUnDosierToolStripMenuItem"
        Me.CréerUnDosierToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.CréerUnDosierToolStripMenuItem.Text = "Créer un dossier"
        '
        'EnvoyerUnFichierToolStripMenuItem1
        '
        Me.EnvoyerUnFichierToolStripMenuItem1.Image = CType(resources.GetObject("EnvoyerUnFichierToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EnvoyerUnFichierToolStripMenuItem1.Name = "EnvoyerUnFichierToolStripMenuItem1"
        Me.EnvoyerUnFichierToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.EnvoyerUnFichierToolStripMenuItem1.Text = "Envoyer un fichier"
        '
        'TéléchargerLeFichierSelectionnerToolStripMenuItem1
        '
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1.Image = CType(resources.GetObject("TéléchargerLeFichierSelectionnerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1.Name = "TéléchargerLeFichierSelectionnerToolStripMenuItem1"
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1.Text = "Télécharger le fichier sélectionner"
        Me.TéléchargerLeFichierSelectionnerToolStripMenuItem1.Visible = False
        '
        'LireLeFichierSelectionnerToolStripMenuItem1
        '
        Me.LireLeFichierSelectionnerToolStripMenuItem1.Image = CType(resources.GetObject("LireLeFichierSelectionnerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LireLeFichierSelectionnerToolStripMenuItem1.Name = "LireLeFichierSelectionnerToolStripMenuItem1"
        Me.LireLeFichierSelectionnerToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.LireLeFichierSelectionnerToolStripMenuItem1.Text = "Lire le fichier sélectionner"
        Me.LireLeFichierSelectionnerToolStripMenuItem1.Visible = False
        '
        'DéplacerVersToolStripMenuItem
        '
        Me.DéplacerVersToolStripMenuItem.Image = CType(resources.GetObject("DéplacerVersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DéplacerVersToolStripMenuItem.Name = "DéplacerVersToolStripMenuItem"
        Me.DéplacerVersToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.DéplacerVersToolStripMenuItem.Text = "déplacer vers"
        '
        'RenomerLeFichierToolStripMenuItem
        '
        Me.RenomerLeFichierToolStripMenuItem.Image = CType(resources.GetObject("RenomerLeFichierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RenomerLeFichierToolStripMenuItem.Name = "RenomerLeFichierToolStripMenuItem"
        Me.RenomerLeFichierToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.RenomerLeFichierToolStripMenuItem.Text = "Renomer le fichier"
        '
        'SupprimerLeFichierSelectionnerToolStripMenuItem1
        '
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem1.Image = CType(resources.GetObject("SupprimerLeFichierSelectionnerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem1.Name = "SupprimerLeFichierSelectionnerToolStripMenuItem1"
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem1.Size = New System.Drawing.Size(331, 22)
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem1.Text = "Supprimer le fichier sélectionner"
        Me.SupprimerLeFichierSelectionnerToolStripMenuItem1.Visible = False
        '
        'SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem
        '
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Image = CType(resources.GetObject("SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Name = "SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem"
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Text = "Supprimer le dossier et son contenu sélectionnez"
        Me.SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem.Visible = False
        '
        'PartagerToolStripMenuItem
        '
        Me.PartagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1, Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1, Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem})
        Me.PartagerToolStripMenuItem.Image = CType(resources.GetObject("PartagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PartagerToolStripMenuItem.Name = "PartagerToolStripMenuItem"
        Me.PartagerToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.PartagerToolStripMenuItem.Text = "Partager"
        '
        'CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1
        '
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.Image = CType(resources.GetObject("CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.Name = "CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1"
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.Size = New System.Drawing.Size(444, 22)
        Me.CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1.Text = "Créer un QR code/lient pour accéder au fichier"
        '
        'PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1
        '
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Image = CType(resources.GetObject("PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Name = "PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1"
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Size = New System.Drawing.Size(444, 22)
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Text = "Copier le fichier sélectionner avec un autre utilisateur de lecteur média"
        Me.PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1.Visible = False
        '
        'ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem
        '
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem.Image = CType(resources.GetObject("ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem.Name = "ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem"
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem.Size = New System.Drawing.Size(444, 22)
        Me.ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem.Text = "parter le fichier avec un autre utilisateur de lecteur média"
        '
        'ActualiserToolStripMenuItem
        '
        Me.ActualiserToolStripMenuItem.Image = CType(resources.GetObject("ActualiserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActualiserToolStripMenuItem.Name = "ActualiserToolStripMenuItem"
        Me.ActualiserToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.ActualiserToolStripMenuItem.Text = "Actualiser"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(235, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(275, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(143, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccpterToolStripMenuItem, Me.RefuserToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(122, 48)
        '
        'AccpterToolStripMenuItem
        '
        Me.AccpterToolStripMenuItem.Image = CType(resources.GetObject("AccpterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AccpterToolStripMenuItem.Name = "AccpterToolStripMenuItem"
        Me.AccpterToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.AccpterToolStripMenuItem.Text = "Accepter"
        '
        'RefuserToolStripMenuItem
        '
        Me.RefuserToolStripMenuItem.Image = CType(resources.GetObject("RefuserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefuserToolStripMenuItem.Name = "RefuserToolStripMenuItem"
        Me.RefuserToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.RefuserToolStripMenuItem.Text = "Refuser"
        '
        'ChromeTabcontrol1
        '
        Me.ChromeTabcontrol1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.ChromeTabcontrol1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage1)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage3)
        Me.ChromeTabcontrol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChromeTabcontrol1.ItemSize = New System.Drawing.Size(30, 115)
        Me.ChromeTabcontrol1.Location = New System.Drawing.Point(0, 30)
        Me.ChromeTabcontrol1.Multiline = True
        Me.ChromeTabcontrol1.Name = "ChromeTabcontrol1"
        Me.ChromeTabcontrol1.SelectedIndex = 0
        Me.ChromeTabcontrol1.ShowOuterBorders = False
        Me.ChromeTabcontrol1.Size = New System.Drawing.Size(876, 414)
        Me.ChromeTabcontrol1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.ChromeTabcontrol1.SquareColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ChromeTabcontrol1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(119, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(753, 406)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Mes fichier"
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 18
        Me.ListBox1.Location = New System.Drawing.Point(3, 2)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(747, 396)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.ListBox2)
        Me.TabPage3.Controls.Add(Me.ListBox4)
        Me.TabPage3.Controls.Add(Me.ListBox3)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(119, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(753, 406)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Fichier en attente"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 15
        Me.ListBox2.Location = New System.Drawing.Point(630, 3)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 94)
        Me.ListBox2.TabIndex = 6
        Me.ListBox2.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox4.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 15
        Me.ListBox4.Location = New System.Drawing.Point(3, 3)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.ScrollAlwaysVisible = True
        Me.ListBox4.Size = New System.Drawing.Size(750, 405)
        Me.ListBox4.TabIndex = 6
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 15
        Me.ListBox3.Location = New System.Drawing.Point(504, 3)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(120, 94)
        Me.ListBox3.TabIndex = 6
        Me.ListBox3.Visible = False
        '
        'Drive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 443)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ChromeTabcontrol1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Drive"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drive"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ChromeTabcontrol1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
