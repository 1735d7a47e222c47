<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirUnDosierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirUnePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExporterUnePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImporterUnePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirLesOptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterLaPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToutQuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenêtreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgrnadireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MédiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VolumeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem68 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem69 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem70 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem71 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem72 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem73 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem74 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem75 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem76 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem77 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem78 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem79 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem80 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem81 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem82 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem83 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem84 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem85 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem86 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem87 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem88 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem89 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem91 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem92 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem93 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem94 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem95 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem96 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem97 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem98 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem99 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem101 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VolumeMuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationDuMédiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VitesseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvanceRapiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvanceNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllerÀToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinutesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinutesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinutesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinutesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinutesToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeuresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GunaMetroTrackBar1 = New Guna.UI.WinForms.GunaMetroTrackBar()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.OptionToolStripMenuItem, Me.FenêtreToolStripMenuItem, Me.MédiaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(563, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirUnDosierToolStripMenuItem, Me.OuvrirUnePlaylistToolStripMenuItem, Me.ExporterUnePlaylistToolStripMenuItem, Me.ImporterUnePlaylistToolStripMenuItem})
        Me.FichierToolStripMenuItem.Image = My.Resources.Resources.folder_2_open_512
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'OuvrirUnDosierToolStripMenuItem
        '
        Me.OuvrirUnDosierToolStripMenuItem.Image = CType(resources.GetObject("OuvrirUnDosierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirUnDosierToolStripMenuItem.Name = "OuvrirUnDosierToolStripMenuItem"
        Me.OuvrirUnDosierToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OuvrirUnDosierToolStripMenuItem.Text = "Ouvrir un dossier"
        '
        'OuvrirUnePlaylistToolStripMenuItem
        '
        Me.OuvrirUnePlaylistToolStripMenuItem.Image = CType(resources.GetObject("OuvrirUnePlaylistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirUnePlaylistToolStripMenuItem.Name = "OuvrirUnePlaylistToolStripMenuItem"
        Me.OuvrirUnePlaylistToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OuvrirUnePlaylistToolStripMenuItem.Text = "Ouvrir une playlist"
        '
        'ExporterUnePlaylistToolStripMenuItem
        '
        Me.ExporterUnePlaylistToolStripMenuItem.Image = CType(resources.GetObject("ExporterUnePlaylistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExporterUnePlaylistToolStripMenuItem.Name = "ExporterUnePlaylistToolStripMenuItem"
        Me.ExporterUnePlaylistToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ExporterUnePlaylistToolStripMenuItem.Text = "Exporter une playlist"
        '
        'ImporterUnePlaylistToolStripMenuItem
        '
        Me.ImporterUnePlaylistToolStripMenuItem.Image = CType(resources.GetObject("ImporterUnePlaylistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImporterUnePlaylistToolStripMenuItem.Name = "ImporterUnePlaylistToolStripMenuItem"
        Me.ImporterUnePlaylistToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ImporterUnePlaylistToolStripMenuItem.Text = "Importer une playlist"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlaylistToolStripMenuItem, Me.PlaylistStoreToolStripMenuItem, Me.OuvrirLesOptionToolStripMenuItem, Me.QuitterToolStripMenuItem})
        Me.OptionToolStripMenuItem.Image = CType(resources.GetObject("OptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CréerToolStripMenuItem, Me.ModifierToolStripMenuItem, Me.SupprimerToolStripMenuItem, Me.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem})
        Me.PlaylistToolStripMenuItem.Image = CType(resources.GetObject("PlaylistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlaylistToolStripMenuItem.Name = "PlaylistToolStripMenuItem"
        Me.PlaylistToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PlaylistToolStripMenuItem.Text = "Playlist"
        '
        'CréerToolStripMenuItem
        '
        Me.CréerToolStripMenuItem.Image = CType(resources.GetObject("CréerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CréerToolStripMenuItem.Name = "CréerToolStripMenuItem"
        Me.CréerToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.CréerToolStripMenuItem.Text = "Créer"
        '
        'ModifierToolStripMenuItem
        '
        Me.ModifierToolStripMenuItem.Image = CType(resources.GetObject("ModifierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModifierToolStripMenuItem.Name = "ModifierToolStripMenuItem"
        Me.ModifierToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.ModifierToolStripMenuItem.Text = "Modifier"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Image = CType(resources.GetObject("SupprimerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer"
        '
        'AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem
        '
        Me.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.Image = CType(resources.GetObject("AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.Name = "AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem"
        Me.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.Text = "Ajouter la musique en cours a une playlist"
        '
        'PlaylistStoreToolStripMenuItem
        '
        Me.PlaylistStoreToolStripMenuItem.Image = CType(resources.GetObject("PlaylistStoreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlaylistStoreToolStripMenuItem.Name = "PlaylistStoreToolStripMenuItem"
        Me.PlaylistStoreToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PlaylistStoreToolStripMenuItem.Text = "Playlist store"
        '
        'OuvrirLesOptionToolStripMenuItem
        '
        Me.OuvrirLesOptionToolStripMenuItem.Image = CType(resources.GetObject("OuvrirLesOptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirLesOptionToolStripMenuItem.Name = "OuvrirLesOptionToolStripMenuItem"
        Me.OuvrirLesOptionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OuvrirLesOptionToolStripMenuItem.Text = "Ouvrir les options"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitterLaPlaylistToolStripMenuItem, Me.ToutQuitterToolStripMenuItem})
        Me.QuitterToolStripMenuItem.Image = CType(resources.GetObject("QuitterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'QuitterLaPlaylistToolStripMenuItem
        '
        Me.QuitterLaPlaylistToolStripMenuItem.Image = CType(resources.GetObject("QuitterLaPlaylistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitterLaPlaylistToolStripMenuItem.Name = "QuitterLaPlaylistToolStripMenuItem"
        Me.QuitterLaPlaylistToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.QuitterLaPlaylistToolStripMenuItem.Text = "Quitter la playlist"
        '
        'ToutQuitterToolStripMenuItem
        '
        Me.ToutQuitterToolStripMenuItem.Image = CType(resources.GetObject("ToutQuitterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToutQuitterToolStripMenuItem.Name = "ToutQuitterToolStripMenuItem"
        Me.ToutQuitterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ToutQuitterToolStripMenuItem.Text = "Tout quitter"
        '
        'FenêtreToolStripMenuItem
        '
        Me.FenêtreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgrnadireToolStripMenuItem, Me.NormalToolStripMenuItem, Me.MinimiserToolStripMenuItem})
        Me.FenêtreToolStripMenuItem.Image = CType(resources.GetObject("FenêtreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FenêtreToolStripMenuItem.Name = "FenêtreToolStripMenuItem"
        Me.FenêtreToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.FenêtreToolStripMenuItem.Text = "Fenêtre"
        '
        'AgrnadireToolStripMenuItem
        '
        Me.AgrnadireToolStripMenuItem.Image = CType(resources.GetObject("AgrnadireToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AgrnadireToolStripMenuItem.Name = "AgrnadireToolStripMenuItem"
        Me.AgrnadireToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AgrnadireToolStripMenuItem.Text = "Agrandir"
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Image = CType(resources.GetObject("NormalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'MinimiserToolStripMenuItem
        '
        Me.MinimiserToolStripMenuItem.Image = CType(resources.GetObject("MinimiserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinimiserToolStripMenuItem.Name = "MinimiserToolStripMenuItem"
        Me.MinimiserToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MinimiserToolStripMenuItem.Text = "Minimiser"
        '
        'MédiaToolStripMenuItem
        '
        Me.MédiaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripMenuItem, Me.InformationDuMédiaToolStripMenuItem, Me.PlayToolStripMenuItem, Me.PauseToolStripMenuItem, Me.StopToolStripMenuItem, Me.VitesseToolStripMenuItem, Me.AllerToolStripMenuItem})
        Me.MédiaToolStripMenuItem.Image = CType(resources.GetObject("MédiaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MédiaToolStripMenuItem.Name = "MédiaToolStripMenuItem"
        Me.MédiaToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.MédiaToolStripMenuItem.Text = "Média"
        '
        'VolumeToolStripMenuItem
        '
        Me.VolumeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripMenuItem1, Me.VolumeMuteToolStripMenuItem})
        Me.VolumeToolStripMenuItem.Image = My.Resources.Resources._25695
        Me.VolumeToolStripMenuItem.Name = "VolumeToolStripMenuItem"
        Me.VolumeToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.VolumeToolStripMenuItem.Text = "Volume"
        '
        'VolumeToolStripMenuItem1
        '
        Me.VolumeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A10ToolStripMenuItem, Me.A20ToolStripMenuItem, Me.A30ToolStripMenuItem, Me.A40ToolStripMenuItem, Me.A50ToolStripMenuItem, Me.A60ToolStripMenuItem, Me.A70ToolStripMenuItem, Me.A80ToolStripMenuItem, Me.A90ToolStripMenuItem, Me.A100ToolStripMenuItem})
        Me.VolumeToolStripMenuItem1.Image = My.Resources.Resources._25695
        Me.VolumeToolStripMenuItem1.Name = "VolumeToolStripMenuItem1"
        Me.VolumeToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.VolumeToolStripMenuItem1.Text = "Volume"
        '
        'A10ToolStripMenuItem
        '
        Me.A10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.A10ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A10ToolStripMenuItem.Name = "A10ToolStripMenuItem"
        Me.A10ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A10ToolStripMenuItem.Text = "1 a 10%"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem2.Text = "1%"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem3.Text = "2%"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem4.Text = "3%"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem5.Text = "4%"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem6.Text = "5%"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem7.Text = "6%"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem8.Text = "7%"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem9.Text = "8%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem10.Text = "9%"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem11.Text = "10%"
        '
        'A20ToolStripMenuItem
        '
        Me.A20ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21})
        Me.A20ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A20ToolStripMenuItem.Name = "A20ToolStripMenuItem"
        Me.A20ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A20ToolStripMenuItem.Text = "11 a 20%"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem12.Text = "11%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem13.Text = "12%"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem14.Text = "13%"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem15.Text = "14%"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem16.Text = "15%"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem17.Text = "16%"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem18.Text = "17%"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem19.Text = "18%"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem20.Text = "19%"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem21.Text = "20%"
        '
        'A30ToolStripMenuItem
        '
        Me.A30ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31})
        Me.A30ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A30ToolStripMenuItem.Name = "A30ToolStripMenuItem"
        Me.A30ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A30ToolStripMenuItem.Text = "21 a 30%"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem22.Text = "21%"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem23.Text = "22%"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem24.Text = "23%"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem25.Text = "24%"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem26.Text = "25%"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem27.Text = "26%"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem28.Text = "27%"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem29.Text = "28%"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem30.Text = "29%"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem31.Text = "30%"
        '
        'A40ToolStripMenuItem
        '
        Me.A40ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem32, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37, Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41})
        Me.A40ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A40ToolStripMenuItem.Name = "A40ToolStripMenuItem"
        Me.A40ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A40ToolStripMenuItem.Text = "31 a 40%"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem32.Text = "31%"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem33.Text = "32%"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem34.Text = "33%"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem35.Text = "34%"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem36.Text = "35%"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem37.Text = "36%"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem38.Text = "37%"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem39.Text = "38%"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem40.Text = "39%"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem41.Text = "40%"
        '
        'A50ToolStripMenuItem
        '
        Me.A50ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem42, Me.ToolStripMenuItem43, Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem48, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51})
        Me.A50ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A50ToolStripMenuItem.Name = "A50ToolStripMenuItem"
        Me.A50ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A50ToolStripMenuItem.Text = "41 a 50%"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem42.Text = "41%"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem43.Text = "42%"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem44.Text = "43%"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem45.Text = "44%"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem46.Text = "45%"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem47.Text = "46%"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem48.Text = "47%"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem49.Text = "48%"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem50.Text = "49%"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem51.Text = "50%"
        '
        'A60ToolStripMenuItem
        '
        Me.A60ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem52, Me.ToolStripMenuItem53, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.ToolStripMenuItem58, Me.ToolStripMenuItem59, Me.ToolStripMenuItem60, Me.ToolStripMenuItem61})
        Me.A60ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A60ToolStripMenuItem.Name = "A60ToolStripMenuItem"
        Me.A60ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A60ToolStripMenuItem.Text = "51 a 60%"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem52.Text = "51%"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem53.Text = "52%"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem54.Text = "53%"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem55.Text = "54%"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem56.Text = "55%"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem57.Text = "56%"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem58.Text = "57%"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem59.Text = "58%"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem60.Text = "59%"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem61.Text = "60%"
        '
        'A70ToolStripMenuItem
        '
        Me.A70ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem62, Me.ToolStripMenuItem63, Me.ToolStripMenuItem64, Me.ToolStripMenuItem65, Me.ToolStripMenuItem66, Me.ToolStripMenuItem67, Me.ToolStripMenuItem68, Me.ToolStripMenuItem69, Me.ToolStripMenuItem70, Me.ToolStripMenuItem71})
        Me.A70ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A70ToolStripMenuItem.Name = "A70ToolStripMenuItem"
        Me.A70ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A70ToolStripMenuItem.Text = "61 a 70%"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem62.Text = "61%"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem63.Text = "62%"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem64.Text = "63%"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem65.Text = "64%"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem66.Text = "65%"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem67.Text = "66%"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem68.Text = "67%"
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem69.Text = "68%"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem70.Text = "69%"
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem71.Text = "70%"
        '
        'A80ToolStripMenuItem
        '
        Me.A80ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem72, Me.ToolStripMenuItem73, Me.ToolStripMenuItem74, Me.ToolStripMenuItem75, Me.ToolStripMenuItem76, Me.ToolStripMenuItem77, Me.ToolStripMenuItem78, Me.ToolStripMenuItem79, Me.ToolStripMenuItem80, Me.ToolStripMenuItem81})
        Me.A80ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A80ToolStripMenuItem.Name = "A80ToolStripMenuItem"
        Me.A80ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A80ToolStripMenuItem.Text = "71 a 80%"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem72.Text = "71%"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem73.Text = "72%"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem74.Text = "73%"
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        Me.ToolStripMenuItem75.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem75.Text = "74%"
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        Me.ToolStripMenuItem76.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem76.Text = "75%"
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        Me.ToolStripMenuItem77.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem77.Text = "76%"
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        Me.ToolStripMenuItem78.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem78.Text = "77%"
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        Me.ToolStripMenuItem79.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem79.Text = "78%"
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        Me.ToolStripMenuItem80.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem80.Text = "79%"
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        Me.ToolStripMenuItem81.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem81.Text = "80%"
        '
        'A90ToolStripMenuItem
        '
        Me.A90ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem82, Me.ToolStripMenuItem83, Me.ToolStripMenuItem84, Me.ToolStripMenuItem85, Me.ToolStripMenuItem86, Me.ToolStripMenuItem87, Me.ToolStripMenuItem88, Me.ToolStripMenuItem89, Me.ToolStripMenuItem90, Me.ToolStripMenuItem91})
        Me.A90ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A90ToolStripMenuItem.Name = "A90ToolStripMenuItem"
        Me.A90ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A90ToolStripMenuItem.Text = "81 a 90%"
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        Me.ToolStripMenuItem82.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem82.Text = "81%"
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        Me.ToolStripMenuItem83.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem83.Text = "82%"
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        Me.ToolStripMenuItem84.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem84.Text = "83%"
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        Me.ToolStripMenuItem85.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem85.Text = "84%"
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        Me.ToolStripMenuItem86.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem86.Text = "85%"
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        Me.ToolStripMenuItem87.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem87.Text = "86%"
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        Me.ToolStripMenuItem88.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem88.Text = "87%"
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        Me.ToolStripMenuItem89.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem89.Text = "88%"
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        Me.ToolStripMenuItem90.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem90.Text = "89%"
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        Me.ToolStripMenuItem91.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem91.Text = "90%"
        '
        'A100ToolStripMenuItem
        '
        Me.A100ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem92, Me.ToolStripMenuItem93, Me.ToolStripMenuItem94, Me.ToolStripMenuItem95, Me.ToolStripMenuItem96, Me.ToolStripMenuItem97, Me.ToolStripMenuItem98, Me.ToolStripMenuItem99, Me.ToolStripMenuItem100, Me.ToolStripMenuItem101})
        Me.A100ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A100ToolStripMenuItem.Name = "A100ToolStripMenuItem"
        Me.A100ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A100ToolStripMenuItem.Text = "91 a 100%"
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        Me.ToolStripMenuItem92.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem92.Text = "91%"
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        Me.ToolStripMenuItem93.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem93.Text = "92%"
        '
        'ToolStripMenuItem94
        '
        Me.ToolStripMenuItem94.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem94.Name = "ToolStripMenuItem94"
        Me.ToolStripMenuItem94.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem94.Text = "93%"
        '
        'ToolStripMenuItem95
        '
        Me.ToolStripMenuItem95.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem95.Name = "ToolStripMenuItem95"
        Me.ToolStripMenuItem95.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem95.Text = "94%"
        '
        'ToolStripMenuItem96
        '
        Me.ToolStripMenuItem96.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem96.Name = "ToolStripMenuItem96"
        Me.ToolStripMenuItem96.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem96.Text = "95%"
        '
        'ToolStripMenuItem97
        '
        Me.ToolStripMenuItem97.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem97.Name = "ToolStripMenuItem97"
        Me.ToolStripMenuItem97.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem97.Text = "96%"
        '
        'ToolStripMenuItem98
        '
        Me.ToolStripMenuItem98.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem98.Name = "ToolStripMenuItem98"
        Me.ToolStripMenuItem98.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem98.Text = "97%"
        '
        'ToolStripMenuItem99
        '
        Me.ToolStripMenuItem99.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem99.Name = "ToolStripMenuItem99"
        Me.ToolStripMenuItem99.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem99.Text = "98%"
        '
        'ToolStripMenuItem100
        '
        Me.ToolStripMenuItem100.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem100.Name = "ToolStripMenuItem100"
        Me.ToolStripMenuItem100.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem100.Text = "99%"
        '
        'ToolStripMenuItem101
        '
        Me.ToolStripMenuItem101.Image = My.Resources.Resources._256951
        Me.ToolStripMenuItem101.Name = "ToolStripMenuItem101"
        Me.ToolStripMenuItem101.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem101.Text = "100%"
        '
        'VolumeMuteToolStripMenuItem
        '
        Me.VolumeMuteToolStripMenuItem.Image = CType(resources.GetObject("VolumeMuteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VolumeMuteToolStripMenuItem.Name = "VolumeMuteToolStripMenuItem"
        Me.VolumeMuteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VolumeMuteToolStripMenuItem.Text = "Volume mute"
        '
        'InformationDuMédiaToolStripMenuItem
        '
        Me.InformationDuMédiaToolStripMenuItem.Image = CType(resources.GetObject("InformationDuMédiaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InformationDuMédiaToolStripMenuItem.Name = "InformationDuMédiaToolStripMenuItem"
        Me.InformationDuMédiaToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.InformationDuMédiaToolStripMenuItem.Text = "Information du média"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Image = CType(resources.GetObject("PlayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Image = CType(resources.GetObject("PauseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PauseToolStripMenuItem.Text = "Pause"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = CType(resources.GetObject("StopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'VitesseToolStripMenuItem
        '
        Me.VitesseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvanceRapiteToolStripMenuItem, Me.AvanceNormalToolStripMenuItem})
        Me.VitesseToolStripMenuItem.Image = CType(resources.GetObject("VitesseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VitesseToolStripMenuItem.Name = "VitesseToolStripMenuItem"
        Me.VitesseToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.VitesseToolStripMenuItem.Text = "Vitesse"
        '
        'AvanceRapiteToolStripMenuItem
        '
        Me.AvanceRapiteToolStripMenuItem.Image = CType(resources.GetObject("AvanceRapiteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AvanceRapiteToolStripMenuItem.Name = "AvanceRapiteToolStripMenuItem"
        Me.AvanceRapiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AvanceRapiteToolStripMenuItem.Text = "Avance rapide"
        '
        'AvanceNormalToolStripMenuItem
        '
        Me.AvanceNormalToolStripMenuItem.Image = CType(resources.GetObject("AvanceNormalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AvanceNormalToolStripMenuItem.Name = "AvanceNormalToolStripMenuItem"
        Me.AvanceNormalToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AvanceNormalToolStripMenuItem.Text = "Avance normale"
        '
        'AllerToolStripMenuItem
        '
        Me.AllerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllerÀToolStripMenuItem, Me.MinutesToolStripMenuItem, Me.MinutesToolStripMenuItem1, Me.MinutesToolStripMenuItem2, Me.MinutesToolStripMenuItem3, Me.MinutesToolStripMenuItem4, Me.HeuresToolStripMenuItem})
        Me.AllerToolStripMenuItem.Image = CType(resources.GetObject("AllerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AllerToolStripMenuItem.Name = "AllerToolStripMenuItem"
        Me.AllerToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AllerToolStripMenuItem.Text = "Aller"
        '
        'AllerÀToolStripMenuItem
        '
        Me.AllerÀToolStripMenuItem.Image = CType(resources.GetObject("AllerÀToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AllerÀToolStripMenuItem.Name = "AllerÀToolStripMenuItem"
        Me.AllerÀToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AllerÀToolStripMenuItem.Text = "Aller à:"
        '
        'MinutesToolStripMenuItem
        '
        Me.MinutesToolStripMenuItem.Image = CType(resources.GetObject("MinutesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinutesToolStripMenuItem.Name = "MinutesToolStripMenuItem"
        Me.MinutesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MinutesToolStripMenuItem.Text = "10 minutes"
        '
        'MinutesToolStripMenuItem1
        '
        Me.MinutesToolStripMenuItem1.Image = CType(resources.GetObject("MinutesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MinutesToolStripMenuItem1.Name = "MinutesToolStripMenuItem1"
        Me.MinutesToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.MinutesToolStripMenuItem1.Text = "20 minutes"
        '
        'MinutesToolStripMenuItem2
        '
        Me.MinutesToolStripMenuItem2.Image = CType(resources.GetObject("MinutesToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.MinutesToolStripMenuItem2.Name = "MinutesToolStripMenuItem2"
        Me.MinutesToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.MinutesToolStripMenuItem2.Text = "30 minutes"
        '
        'MinutesToolStripMenuItem3
        '
        Me.MinutesToolStripMenuItem3.Image = CType(resources.GetObject("MinutesToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.MinutesToolStripMenuItem3.Name = "MinutesToolStripMenuItem3"
        Me.MinutesToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.MinutesToolStripMenuItem3.Text = "40 minutes"
        '
        'MinutesToolStripMenuItem4
        '
        Me.MinutesToolStripMenuItem4.Image = CType(resources.GetObject("MinutesToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.MinutesToolStripMenuItem4.Name = "MinutesToolStripMenuItem4"
        Me.MinutesToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.MinutesToolStripMenuItem4.Text = "50 minutes"
        '
        'HeuresToolStripMenuItem
        '
        Me.HeuresToolStripMenuItem.Image = CType(resources.GetObject("HeuresToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HeuresToolStripMenuItem.Name = "HeuresToolStripMenuItem"
        Me.HeuresToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HeuresToolStripMenuItem.Text = "1 heures"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 68)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(563, 256)
        Me.AxWindowsMediaPlayer1.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 27)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(563, 43)
        Me.ListBox1.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(283, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(268, 20)
        Me.TextBox1.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1.Location = New System.Drawing.Point(0, 298)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(563, 38)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 69)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(563, 194)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 298)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 298)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(39, 298)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 6
        Me.PictureBox5.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(78, 307)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 19)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "-"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(195, 307)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 19)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(116, 309)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Label1"
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(246, 303)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 6
        Me.PictureBox6.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(298, 305)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(233, 20)
        Me.TextBox2.TabIndex = 9
        '
        'GunaMetroTrackBar1
        '
        Me.GunaMetroTrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaMetroTrackBar1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GunaMetroTrackBar1.Location = New System.Drawing.Point(0, 280)
        Me.GunaMetroTrackBar1.Name = "GunaMetroTrackBar1"
        Me.GunaMetroTrackBar1.Size = New System.Drawing.Size(563, 18)
        Me.GunaMetroTrackBar1.TabIndex = 10
        Me.GunaMetroTrackBar1.TrackColor = System.Drawing.Color.Black
        Me.GunaMetroTrackBar1.TrackHoverColor = System.Drawing.Color.Black
        Me.GunaMetroTrackBar1.TrackIdleColor = System.Drawing.Color.White
        Me.GunaMetroTrackBar1.TrackPressedColor = System.Drawing.Color.Black
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(422, 135)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 95)
        Me.ListBox2.TabIndex = 11
        Me.ListBox2.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ZIP|*.zip"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 135)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(541, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 12
        Me.ProgressBar1.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(285, 301)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 13
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(324, 301)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 13
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        '
        'Form12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 336)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.GunaMetroTrackBar1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Playlist"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStripMenuItem19 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem47 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem48 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem49 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem50 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem55 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem57 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem58 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem59 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem60 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem61 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem62 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem63 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem64 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem65 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem66 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem67 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem68 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem69 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem70 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem71 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem72 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem73 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem74 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem75 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem76 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem77 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem78 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem79 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem80 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem81 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem82 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem83 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem84 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem85 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem86 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem87 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem88 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem89 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem90 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem91 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem92 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem93 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem94 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem95 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem96 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem97 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem98 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem99 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem100 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem101 As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
End Class
