Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirUnFicherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpuvrirUnFichierSurLeRésauxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirLeLecteurCDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançerLeMiniLecteurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançerDictéeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançerPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançerEbookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançerLaWidgetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanceLecteurMédiaSYCNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StreamingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilmStreamingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusiqueStreamingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SériesStreamingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterLeLecteurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirLesOptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoriqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfficherLesFavorisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaccourciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiffuserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TchatEnLigneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangerDeProfilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenêtreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgrandirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutiAdministrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjouterUnFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierUnFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutterUnSériessaisonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrypteLecteurMédiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertirEnM4vToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionDesUtilisateurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.AjoutéAuFavorisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutéUnMarqueurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationDuMédiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.PlayToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PleinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VitesseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvanceRapiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvanceNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllaiAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllezÀToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MisAJoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BugEtModifycationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposDuLecteurToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GunaMetroTrackBar1 = New Guna.UI.WinForms.GunaMetroTrackBar()
        Me.GunaAdvenceButton2 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GunaAdvenceButton1 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIcon3 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer14 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer15 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer16 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer17 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer18 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer19 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer20 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer21 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer22 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer23 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer24 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer25 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GunaMetroTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PictureBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.OptionToolStripMenuItem, Me.MédiaToolStripMenuItem, Me.AideToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirUnFicherToolStripMenuItem, Me.OpuvrirUnFichierSurLeRésauxToolStripMenuItem, Me.OuvrirLeLecteurCDToolStripMenuItem, Me.LançerToolStripMenuItem, Me.StreamingToolStripMenuItem, Me.ToolStripSeparator1, Me.QuitterLeLecteurToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'OuvrirUnFicherToolStripMenuItem
        '
        Me.OuvrirUnFicherToolStripMenuItem.Name = "OuvrirUnFicherToolStripMenuItem"
        Me.OuvrirUnFicherToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OuvrirUnFicherToolStripMenuItem.Text = "Ouvrir un fichier"
        '
        'OpuvrirUnFichierSurLeRésauxToolStripMenuItem
        '
        Me.OpuvrirUnFichierSurLeRésauxToolStripMenuItem.Name = "OpuvrirUnFichierSurLeRésauxToolStripMenuItem"
        Me.OpuvrirUnFichierSurLeRésauxToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OpuvrirUnFichierSurLeRésauxToolStripMenuItem.Text = "Ouvrir un fichier sur le réseau"
        '
        'OuvrirLeLecteurCDToolStripMenuItem
        '
        Me.OuvrirLeLecteurCDToolStripMenuItem.Name = "OuvrirLeLecteurCDToolStripMenuItem"
        Me.OuvrirLeLecteurCDToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OuvrirLeLecteurCDToolStripMenuItem.Text = "Ouvrir le lecteur CD"
        '
        'LançerToolStripMenuItem
        '
        Me.LançerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LançerLeMiniLecteurToolStripMenuItem, Me.LançerDictéeToolStripMenuItem1, Me.LançerPlaylistToolStripMenuItem, Me.LançerEbookToolStripMenuItem, Me.LançerLaWidgetsToolStripMenuItem, Me.LanceLecteurMédiaSYCNToolStripMenuItem})
        Me.LançerToolStripMenuItem.Name = "LançerToolStripMenuItem"
        Me.LançerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LançerToolStripMenuItem.Text = "Lancer"
        '
        'LançerLeMiniLecteurToolStripMenuItem
        '
        Me.LançerLeMiniLecteurToolStripMenuItem.Name = "LançerLeMiniLecteurToolStripMenuItem"
        Me.LançerLeMiniLecteurToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LançerLeMiniLecteurToolStripMenuItem.Text = "Lancer le mini lecteur"
        '
        'LançerDictéeToolStripMenuItem1
        '
        Me.LançerDictéeToolStripMenuItem1.Name = "LançerDictéeToolStripMenuItem1"
        Me.LançerDictéeToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.LançerDictéeToolStripMenuItem1.Text = "Lancer dictée"
        '
        'LançerPlaylistToolStripMenuItem
        '
        Me.LançerPlaylistToolStripMenuItem.Name = "LançerPlaylistToolStripMenuItem"
        Me.LançerPlaylistToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LançerPlaylistToolStripMenuItem.Text = "Lancer playlist"
        '
        'LançerEbookToolStripMenuItem
        '
        Me.LançerEbookToolStripMenuItem.Name = "LançerEbookToolStripMenuItem"
        Me.LançerEbookToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LançerEbookToolStripMenuItem.Text = "Lancer ebook"
        '
        'LançerLaWidgetsToolStripMenuItem
        '
        Me.LançerLaWidgetsToolStripMenuItem.Name = "LançerLaWidgetsToolStripMenuItem"
        Me.LançerLaWidgetsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LançerLaWidgetsToolStripMenuItem.Text = "Lancer les widgets"
        '
        'LanceLecteurMédiaSYCNToolStripMenuItem
        '
        Me.LanceLecteurMédiaSYCNToolStripMenuItem.Name = "LanceLecteurMédiaSYCNToolStripMenuItem"
        Me.LanceLecteurMédiaSYCNToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LanceLecteurMédiaSYCNToolStripMenuItem.Text = "Lancer lecteur média SYNC"
        '
        'StreamingToolStripMenuItem
        '
        Me.StreamingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilmStreamingToolStripMenuItem, Me.MusiqueStreamingToolStripMenuItem1, Me.SériesStreamingToolStripMenuItem, Me.YoutubeToolStripMenuItem})
        Me.StreamingToolStripMenuItem.Name = "StreamingToolStripMenuItem"
        Me.StreamingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.StreamingToolStripMenuItem.Text = "Streaming"
        '
        'FilmStreamingToolStripMenuItem
        '
        Me.FilmStreamingToolStripMenuItem.Name = "FilmStreamingToolStripMenuItem"
        Me.FilmStreamingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FilmStreamingToolStripMenuItem.Text = "Film"
        '
        'MusiqueStreamingToolStripMenuItem1
        '
        Me.MusiqueStreamingToolStripMenuItem1.Name = "MusiqueStreamingToolStripMenuItem1"
        Me.MusiqueStreamingToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.MusiqueStreamingToolStripMenuItem1.Text = "Musique"
        '
        'SériesStreamingToolStripMenuItem
        '
        Me.SériesStreamingToolStripMenuItem.Name = "SériesStreamingToolStripMenuItem"
        Me.SériesStreamingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SériesStreamingToolStripMenuItem.Text = "Séries"
        '
        'YoutubeToolStripMenuItem
        '
        Me.YoutubeToolStripMenuItem.Name = "YoutubeToolStripMenuItem"
        Me.YoutubeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.YoutubeToolStripMenuItem.Text = "Youtube"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'QuitterLeLecteurToolStripMenuItem
        '
        Me.QuitterLeLecteurToolStripMenuItem.Name = "QuitterLeLecteurToolStripMenuItem"
        Me.QuitterLeLecteurToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.QuitterLeLecteurToolStripMenuItem.Text = "Quitter le lecteur"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirLesOptionToolStripMenuItem, Me.HistoriqueToolStripMenuItem, Me.AfficherLesFavorisToolStripMenuItem, Me.RaccourciToolStripMenuItem, Me.DiffuserToolStripMenuItem, Me.DriveToolStripMenuItem, Me.TchatEnLigneToolStripMenuItem, Me.ChangerDeProfilsToolStripMenuItem, Me.FenêtreToolStripMenuItem, Me.OutiAdministrationToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'OuvrirLesOptionToolStripMenuItem
        '
        Me.OuvrirLesOptionToolStripMenuItem.Name = "OuvrirLesOptionToolStripMenuItem"
        Me.OuvrirLesOptionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OuvrirLesOptionToolStripMenuItem.Text = "Ouvrir les options"
        '
        'HistoriqueToolStripMenuItem
        '
        Me.HistoriqueToolStripMenuItem.Name = "HistoriqueToolStripMenuItem"
        Me.HistoriqueToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HistoriqueToolStripMenuItem.Text = "Historique"
        '
        'AfficherLesFavorisToolStripMenuItem
        '
        Me.AfficherLesFavorisToolStripMenuItem.Name = "AfficherLesFavorisToolStripMenuItem"
        Me.AfficherLesFavorisToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AfficherLesFavorisToolStripMenuItem.Text = "Afficher les favoris"
        '
        'RaccourciToolStripMenuItem
        '
        Me.RaccourciToolStripMenuItem.Name = "RaccourciToolStripMenuItem"
        Me.RaccourciToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RaccourciToolStripMenuItem.Text = "Raccourci"
        '
        'DiffuserToolStripMenuItem
        '
        Me.DiffuserToolStripMenuItem.Name = "DiffuserToolStripMenuItem"
        Me.DiffuserToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DiffuserToolStripMenuItem.Text = "Diffuser"
        '
        'DriveToolStripMenuItem
        '
        Me.DriveToolStripMenuItem.Name = "DriveToolStripMenuItem"
        Me.DriveToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DriveToolStripMenuItem.Text = "Drive"
        '
        'TchatEnLigneToolStripMenuItem
        '
        Me.TchatEnLigneToolStripMenuItem.Name = "TchatEnLigneToolStripMenuItem"
        Me.TchatEnLigneToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TchatEnLigneToolStripMenuItem.Text = "Tchat en ligne"
        '
        'ChangerDeProfilsToolStripMenuItem
        '
        Me.ChangerDeProfilsToolStripMenuItem.Name = "ChangerDeProfilsToolStripMenuItem"
        Me.ChangerDeProfilsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ChangerDeProfilsToolStripMenuItem.Text = "Changer de profil"
        '
        'FenêtreToolStripMenuItem
        '
        Me.FenêtreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgrandirToolStripMenuItem, Me.NormalToolStripMenuItem, Me.MinimiserToolStripMenuItem})
        Me.FenêtreToolStripMenuItem.Name = "FenêtreToolStripMenuItem"
        Me.FenêtreToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FenêtreToolStripMenuItem.Text = "Fenêtre"
        '
        'AgrandirToolStripMenuItem
        '
        Me.AgrandirToolStripMenuItem.Name = "AgrandirToolStripMenuItem"
        Me.AgrandirToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AgrandirToolStripMenuItem.Text = "Agrandir"
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'MinimiserToolStripMenuItem
        '
        Me.MinimiserToolStripMenuItem.Name = "MinimiserToolStripMenuItem"
        Me.MinimiserToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MinimiserToolStripMenuItem.Text = "Minimiser"
        '
        'OutiAdministrationToolStripMenuItem
        '
        Me.OutiAdministrationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjouterUnFilmToolStripMenuItem, Me.ModifierUnFilmToolStripMenuItem, Me.AjoutterUnSériessaisonToolStripMenuItem, Me.CrypteLecteurMédiaToolStripMenuItem, Me.ConvertirEnM4vToolStripMenuItem, Me.GestionDesUtilisateurToolStripMenuItem})
        Me.OutiAdministrationToolStripMenuItem.Name = "OutiAdministrationToolStripMenuItem"
        Me.OutiAdministrationToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OutiAdministrationToolStripMenuItem.Text = "Outil administration"
        Me.OutiAdministrationToolStripMenuItem.Visible = False
        '
        'AjouterUnFilmToolStripMenuItem
        '
        Me.AjouterUnFilmToolStripMenuItem.Name = "AjouterUnFilmToolStripMenuItem"
        Me.AjouterUnFilmToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AjouterUnFilmToolStripMenuItem.Text = "Ajouter un film"
        Me.AjouterUnFilmToolStripMenuItem.Visible = False
        '
        'ModifierUnFilmToolStripMenuItem
        '
        Me.ModifierUnFilmToolStripMenuItem.Name = "ModifierUnFilmToolStripMenuItem"
        Me.ModifierUnFilmToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ModifierUnFilmToolStripMenuItem.Text = "Modifier un film"
        Me.ModifierUnFilmToolStripMenuItem.Visible = False
        '
        'AjoutterUnSériessaisonToolStripMenuItem
        '
        Me.AjoutterUnSériessaisonToolStripMenuItem.Name = "AjoutterUnSériessaisonToolStripMenuItem"
        Me.AjoutterUnSériessaisonToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AjoutterUnSériessaisonToolStripMenuItem.Text = "Ajouter une séries/saison"
        Me.AjoutterUnSériessaisonToolStripMenuItem.Visible = False
        '
        'CrypteLecteurMédiaToolStripMenuItem
        '
        Me.CrypteLecteurMédiaToolStripMenuItem.Name = "CrypteLecteurMédiaToolStripMenuItem"
        Me.CrypteLecteurMédiaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CrypteLecteurMédiaToolStripMenuItem.Text = "Crypte lecteur média"
        '
        'ConvertirEnM4vToolStripMenuItem
        '
        Me.ConvertirEnM4vToolStripMenuItem.Name = "ConvertirEnM4vToolStripMenuItem"
        Me.ConvertirEnM4vToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ConvertirEnM4vToolStripMenuItem.Text = "Convertir en m4v"
        '
        'GestionDesUtilisateurToolStripMenuItem
        '
        Me.GestionDesUtilisateurToolStripMenuItem.Name = "GestionDesUtilisateurToolStripMenuItem"
        Me.GestionDesUtilisateurToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.GestionDesUtilisateurToolStripMenuItem.Text = "Gestion des utilisateurs"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TestToolStripMenuItem.Text = "Test"
        '
        'MédiaToolStripMenuItem
        '
        Me.MédiaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripMenuItem, Me.AjoutéAuFavorisToolStripMenuItem, Me.AjoutéUnMarqueurToolStripMenuItem, Me.InformationDuMédiaToolStripMenuItem, Me.PlayToolStripMenuItem, Me.PlayToolStripMenuItem1, Me.PauseToolStripMenuItem, Me.StopToolStripMenuItem, Me.PleinToolStripMenuItem, Me.VitesseToolStripMenuItem, Me.AllaiAToolStripMenuItem})
        Me.MédiaToolStripMenuItem.Name = "MédiaToolStripMenuItem"
        Me.MédiaToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.MédiaToolStripMenuItem.Text = "Média"
        '
        'VolumeToolStripMenuItem
        '
        Me.VolumeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripMenuItem1, Me.VolumeMuteToolStripMenuItem})
        Me.VolumeToolStripMenuItem.Name = "VolumeToolStripMenuItem"
        Me.VolumeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VolumeToolStripMenuItem.Text = "Volume"
        '
        'VolumeToolStripMenuItem1
        '
        Me.VolumeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A10ToolStripMenuItem, Me.A20ToolStripMenuItem, Me.A30ToolStripMenuItem, Me.A40ToolStripMenuItem, Me.A50ToolStripMenuItem, Me.A60ToolStripMenuItem, Me.A70ToolStripMenuItem, Me.A80ToolStripMenuItem, Me.A90ToolStripMenuItem, Me.A100ToolStripMenuItem})
        Me.VolumeToolStripMenuItem1.Name = "VolumeToolStripMenuItem1"
        Me.VolumeToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.VolumeToolStripMenuItem1.Text = "Volume"
        '
        'A10ToolStripMenuItem
        '
        Me.A10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.A10ToolStripMenuItem.Name = "A10ToolStripMenuItem"
        Me.A10ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A10ToolStripMenuItem.Text = "1 a 10%"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2.Text = "1%"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Text = "2%"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem4.Text = "3%"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem5.Text = "4%"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem6.Text = "5%"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem7.Text = "6%"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem8.Text = "7%"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem9.Text = "8%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem10.Text = "9%"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem11.Text = "10%"
        '
        'A20ToolStripMenuItem
        '
        Me.A20ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21})
        Me.A20ToolStripMenuItem.Name = "A20ToolStripMenuItem"
        Me.A20ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A20ToolStripMenuItem.Text = "11 a 20%"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem12.Text = "11%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem13.Text = "12%"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem14.Text = "13%"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem15.Text = "14%"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem16.Text = "15%"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem17.Text = "16%"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem18.Text = "17%"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem19.Text = "18%"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem20.Text = "19%"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem21.Text = "20%"
        '
        'A30ToolStripMenuItem
        '
        Me.A30ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31})
        Me.A30ToolStripMenuItem.Name = "A30ToolStripMenuItem"
        Me.A30ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A30ToolStripMenuItem.Text = "21 a 30%"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem22.Text = "21%"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem23.Text = "22%"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem24.Text = "23%"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem25.Text = "24%"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem26.Text = "25%"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem27.Text = "26%"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem28.Text = "27%"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem29.Text = "28%"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem30.Text = "29%"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem31.Text = "30%"
        '
        'A40ToolStripMenuItem
        '
        Me.A40ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem32, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37, Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41})
        Me.A40ToolStripMenuItem.Name = "A40ToolStripMenuItem"
        Me.A40ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A40ToolStripMenuItem.Text = "31 a 40%"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem32.Text = "31%"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem33.Text = "32%"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem34.Text = "33%"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem35.Text = "34%"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem36.Text = "35%"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem37.Text = "36%"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem38.Text = "37%"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem39.Text = "38%"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem40.Text = "39%"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem41.Text = "40%"
        '
        'A50ToolStripMenuItem
        '
        Me.A50ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem42, Me.ToolStripMenuItem43, Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem48, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51})
        Me.A50ToolStripMenuItem.Name = "A50ToolStripMenuItem"
        Me.A50ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A50ToolStripMenuItem.Text = "41 a 50%"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem42.Text = "41%"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem43.Text = "42%"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem44.Text = "43%"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem45.Text = "44%"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem46.Text = "45%"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem47.Text = "46%"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem48.Text = "47%"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem49.Text = "48%"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem50.Text = "49%"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem51.Text = "50%"
        '
        'A60ToolStripMenuItem
        '
        Me.A60ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem52, Me.ToolStripMenuItem53, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.ToolStripMenuItem58, Me.ToolStripMenuItem59, Me.ToolStripMenuItem60, Me.ToolStripMenuItem61})
        Me.A60ToolStripMenuItem.Name = "A60ToolStripMenuItem"
        Me.A60ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A60ToolStripMenuItem.Text = "51 a 60%"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem52.Text = "51%"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem53.Text = "52%"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem54.Text = "53%"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem55.Text = "54%"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem56.Text = "55%"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem57.Text = "56%"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem58.Text = "57%"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem59.Text = "58%"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem60.Text = "59%"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem61.Text = "60%"
        '
        'A70ToolStripMenuItem
        '
        Me.A70ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem62, Me.ToolStripMenuItem63, Me.ToolStripMenuItem64, Me.ToolStripMenuItem65, Me.ToolStripMenuItem66, Me.ToolStripMenuItem67, Me.ToolStripMenuItem68, Me.ToolStripMenuItem69, Me.ToolStripMenuItem70, Me.ToolStripMenuItem71})
        Me.A70ToolStripMenuItem.Name = "A70ToolStripMenuItem"
        Me.A70ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A70ToolStripMenuItem.Text = "61 a 70%"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem62.Text = "61%"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem63.Text = "62%"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem64.Text = "63%"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem65.Text = "64%"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem66.Text = "65%"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem67.Text = "66%"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem68.Text = "67%"
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem69.Text = "68%"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem70.Text = "69%"
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem71.Text = "70%"
        '
        'A80ToolStripMenuItem
        '
        Me.A80ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem72, Me.ToolStripMenuItem73, Me.ToolStripMenuItem74, Me.ToolStripMenuItem75, Me.ToolStripMenuItem76, Me.ToolStripMenuItem77, Me.ToolStripMenuItem78, Me.ToolStripMenuItem79, Me.ToolStripMenuItem80, Me.ToolStripMenuItem81})
        Me.A80ToolStripMenuItem.Name = "A80ToolStripMenuItem"
        Me.A80ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A80ToolStripMenuItem.Text = "71 a 80%"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem72.Text = "71%"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem73.Text = "72%"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem74.Text = "73%"
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        Me.ToolStripMenuItem75.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem75.Text = "74%"
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        Me.ToolStripMenuItem76.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem76.Text = "75%"
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        Me.ToolStripMenuItem77.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem77.Text = "76%"
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        Me.ToolStripMenuItem78.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem78.Text = "77%"
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        Me.ToolStripMenuItem79.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem79.Text = "78%"
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        Me.ToolStripMenuItem80.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem80.Text = "79%"
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        Me.ToolStripMenuItem81.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem81.Text = "80%"
        '
        'A90ToolStripMenuItem
        '
        Me.A90ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem82, Me.ToolStripMenuItem83, Me.ToolStripMenuItem84, Me.ToolStripMenuItem85, Me.ToolStripMenuItem86, Me.ToolStripMenuItem87, Me.ToolStripMenuItem88, Me.ToolStripMenuItem89, Me.ToolStripMenuItem90, Me.ToolStripMenuItem91})
        Me.A90ToolStripMenuItem.Name = "A90ToolStripMenuItem"
        Me.A90ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A90ToolStripMenuItem.Text = "81 a 90%"
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        Me.ToolStripMenuItem82.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem82.Text = "81%"
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        Me.ToolStripMenuItem83.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem83.Text = "82%"
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        Me.ToolStripMenuItem84.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem84.Text = "83%"
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        Me.ToolStripMenuItem85.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem85.Text = "84%"
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        Me.ToolStripMenuItem86.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem86.Text = "85%"
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        Me.ToolStripMenuItem87.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem87.Text = "86%"
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        Me.ToolStripMenuItem88.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem88.Text = "87%"
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        Me.ToolStripMenuItem89.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem89.Text = "88%"
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        Me.ToolStripMenuItem90.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem90.Text = "89%"
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        Me.ToolStripMenuItem91.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem91.Text = "90%"
        '
        'A100ToolStripMenuItem
        '
        Me.A100ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem92, Me.ToolStripMenuItem93, Me.ToolStripMenuItem94, Me.ToolStripMenuItem95, Me.ToolStripMenuItem96, Me.ToolStripMenuItem97, Me.ToolStripMenuItem98, Me.ToolStripMenuItem99, Me.ToolStripMenuItem100, Me.ToolStripMenuItem101})
        Me.A100ToolStripMenuItem.Name = "A100ToolStripMenuItem"
        Me.A100ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A100ToolStripMenuItem.Text = "91 a 100%"
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        Me.ToolStripMenuItem92.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem92.Text = "91%"
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        Me.ToolStripMenuItem93.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem93.Text = "92%"
        '
        'ToolStripMenuItem94
        '
        Me.ToolStripMenuItem94.Name = "ToolStripMenuItem94"
        Me.ToolStripMenuItem94.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem94.Text = "93%"
        '
        'ToolStripMenuItem95
        '
        Me.ToolStripMenuItem95.Name = "ToolStripMenuItem95"
        Me.ToolStripMenuItem95.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem95.Text = "94%"
        '
        'ToolStripMenuItem96
        '
        Me.ToolStripMenuItem96.Name = "ToolStripMenuItem96"
        Me.ToolStripMenuItem96.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem96.Text = "95%"
        '
        'ToolStripMenuItem97
        '
        Me.ToolStripMenuItem97.Name = "ToolStripMenuItem97"
        Me.ToolStripMenuItem97.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem97.Text = "96%"
        '
        'ToolStripMenuItem98
        '
        Me.ToolStripMenuItem98.Name = "ToolStripMenuItem98"
        Me.ToolStripMenuItem98.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem98.Text = "97%"
        '
        'ToolStripMenuItem99
        '
        Me.ToolStripMenuItem99.Name = "ToolStripMenuItem99"
        Me.ToolStripMenuItem99.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem99.Text = "98%"
        '
        'ToolStripMenuItem100
        '
        Me.ToolStripMenuItem100.Name = "ToolStripMenuItem100"
        Me.ToolStripMenuItem100.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem100.Text = "99%"
        '
        'ToolStripMenuItem101
        '
        Me.ToolStripMenuItem101.Name = "ToolStripMenuItem101"
        Me.ToolStripMenuItem101.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem101.Text = "100%"
        '
        'VolumeMuteToolStripMenuItem
        '
        Me.VolumeMuteToolStripMenuItem.Name = "VolumeMuteToolStripMenuItem"
        Me.VolumeMuteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VolumeMuteToolStripMenuItem.Text = "Volume mute"
        '
        'AjoutéAuFavorisToolStripMenuItem
        '
        Me.AjoutéAuFavorisToolStripMenuItem.Name = "AjoutéAuFavorisToolStripMenuItem"
        Me.AjoutéAuFavorisToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AjoutéAuFavorisToolStripMenuItem.Text = "Ajouter aux favoris"
        '
        'AjoutéUnMarqueurToolStripMenuItem
        '
        Me.AjoutéUnMarqueurToolStripMenuItem.Name = "AjoutéUnMarqueurToolStripMenuItem"
        Me.AjoutéUnMarqueurToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AjoutéUnMarqueurToolStripMenuItem.Text = "Ajouter un marqueur"
        '
        'InformationDuMédiaToolStripMenuItem
        '
        Me.InformationDuMédiaToolStripMenuItem.Name = "InformationDuMédiaToolStripMenuItem"
        Me.InformationDuMédiaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.InformationDuMédiaToolStripMenuItem.Text = "Information du média"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(177, 6)
        '
        'PlayToolStripMenuItem1
        '
        Me.PlayToolStripMenuItem1.Name = "PlayToolStripMenuItem1"
        Me.PlayToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.PlayToolStripMenuItem1.Text = "Play"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PauseToolStripMenuItem.Text = "Pause"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'PleinToolStripMenuItem
        '
        Me.PleinToolStripMenuItem.Name = "PleinToolStripMenuItem"
        Me.PleinToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PleinToolStripMenuItem.Text = "Plein écran"
        '
        'VitesseToolStripMenuItem
        '
        Me.VitesseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvanceRapiteToolStripMenuItem, Me.AvanceNormalToolStripMenuItem})
        Me.VitesseToolStripMenuItem.Name = "VitesseToolStripMenuItem"
        Me.VitesseToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VitesseToolStripMenuItem.Text = "Vitesse"
        '
        'AvanceRapiteToolStripMenuItem
        '
        Me.AvanceRapiteToolStripMenuItem.Name = "AvanceRapiteToolStripMenuItem"
        Me.AvanceRapiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AvanceRapiteToolStripMenuItem.Text = "Avance rapide"
        '
        'AvanceNormalToolStripMenuItem
        '
        Me.AvanceNormalToolStripMenuItem.Name = "AvanceNormalToolStripMenuItem"
        Me.AvanceNormalToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AvanceNormalToolStripMenuItem.Text = "Avance normale"
        '
        'AllaiAToolStripMenuItem
        '
        Me.AllaiAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllezÀToolStripMenuItem, Me.MiToolStripMenuItem, Me.MiToolStripMenuItem1, Me.MiToolStripMenuItem2, Me.MiToolStripMenuItem4, Me.MiToolStripMenuItem5, Me.HToolStripMenuItem})
        Me.AllaiAToolStripMenuItem.Name = "AllaiAToolStripMenuItem"
        Me.AllaiAToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AllaiAToolStripMenuItem.Text = "Aller"
        '
        'AllezÀToolStripMenuItem
        '
        Me.AllezÀToolStripMenuItem.Name = "AllezÀToolStripMenuItem"
        Me.AllezÀToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AllezÀToolStripMenuItem.Text = "Aller à:"
        '
        'MiToolStripMenuItem
        '
        Me.MiToolStripMenuItem.Name = "MiToolStripMenuItem"
        Me.MiToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MiToolStripMenuItem.Text = "10 minutes"
        '
        'MiToolStripMenuItem1
        '
        Me.MiToolStripMenuItem1.Name = "MiToolStripMenuItem1"
        Me.MiToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.MiToolStripMenuItem1.Text = "20 minutes"
        '
        'MiToolStripMenuItem2
        '
        Me.MiToolStripMenuItem2.Name = "MiToolStripMenuItem2"
        Me.MiToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.MiToolStripMenuItem2.Text = "30 minutes"
        '
        'MiToolStripMenuItem4
        '
        Me.MiToolStripMenuItem4.Name = "MiToolStripMenuItem4"
        Me.MiToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.MiToolStripMenuItem4.Text = "40 minutes"
        '
        'MiToolStripMenuItem5
        '
        Me.MiToolStripMenuItem5.Name = "MiToolStripMenuItem5"
        Me.MiToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.MiToolStripMenuItem5.Text = "50 minutes"
        '
        'HToolStripMenuItem
        '
        Me.HToolStripMenuItem.Name = "HToolStripMenuItem"
        Me.HToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HToolStripMenuItem.Text = "1 heures"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MisAJoursToolStripMenuItem, Me.BugEtModifycationToolStripMenuItem1, Me.AProposDuLecteurToolStripMenuItem1})
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'MisAJoursToolStripMenuItem
        '
        Me.MisAJoursToolStripMenuItem.Name = "MisAJoursToolStripMenuItem"
        Me.MisAJoursToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MisAJoursToolStripMenuItem.Text = "Mise à jour"
        '
        'BugEtModifycationToolStripMenuItem1
        '
        Me.BugEtModifycationToolStripMenuItem1.Name = "BugEtModifycationToolStripMenuItem1"
        Me.BugEtModifycationToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.BugEtModifycationToolStripMenuItem1.Text = "Bug et modification"
        '
        'AProposDuLecteurToolStripMenuItem1
        '
        Me.AProposDuLecteurToolStripMenuItem1.Name = "AProposDuLecteurToolStripMenuItem1"
        Me.AProposDuLecteurToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.AProposDuLecteurToolStripMenuItem1.Text = "À propos du lecteur"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 24)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(800, 396)
        Me.AxWindowsMediaPlayer1.TabIndex = 1
        '
        'AxWindowsMediaPlayer2
        '
        Me.AxWindowsMediaPlayer2.Enabled = True
        Me.AxWindowsMediaPlayer2.Location = New System.Drawing.Point(0, 24)
        Me.AxWindowsMediaPlayer2.Name = "AxWindowsMediaPlayer2"
        Me.AxWindowsMediaPlayer2.Size = New System.Drawing.Size(75, 23)
        Me.AxWindowsMediaPlayer2.TabIndex = 2
        Me.AxWindowsMediaPlayer2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 396)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Controls.Add(Me.PictureBox3)
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox3.Location = New System.Drawing.Point(336, 134)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(800, 396)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'GunaMetroTrackBar1
        '
        Me.GunaMetroTrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaMetroTrackBar1.Location = New System.Drawing.Point(0, 422)
        Me.GunaMetroTrackBar1.Name = "GunaMetroTrackBar1"
        Me.GunaMetroTrackBar1.Size = New System.Drawing.Size(800, 25)
        Me.GunaMetroTrackBar1.TabIndex = 6
        '
        'GunaAdvenceButton2
        '
        Me.GunaAdvenceButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GunaAdvenceButton2.Location = New System.Drawing.Point(8, 452)
        Me.GunaAdvenceButton2.Name = "GunaAdvenceButton2"
        Me.GunaAdvenceButton2.Size = New System.Drawing.Size(40, 40)
        Me.GunaAdvenceButton2.TabIndex = 7
        Me.GunaAdvenceButton2.Text = "<<"
        Me.GunaAdvenceButton2.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.Location = New System.Drawing.Point(54, 452)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 8
        Me.PictureBox7.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Location = New System.Drawing.Point(54, 452)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.Location = New System.Drawing.Point(100, 452)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'GunaAdvenceButton1
        '
        Me.GunaAdvenceButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GunaAdvenceButton1.Location = New System.Drawing.Point(146, 452)
        Me.GunaAdvenceButton1.Name = "GunaAdvenceButton1"
        Me.GunaAdvenceButton1.Size = New System.Drawing.Size(40, 40)
        Me.GunaAdvenceButton1.TabIndex = 11
        Me.GunaAdvenceButton1.Text = ">>"
        Me.GunaAdvenceButton1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(200, 460)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "-"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(231, 466)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "volume: 50%"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(318, 460)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.Location = New System.Drawing.Point(349, 457)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 15
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.Location = New System.Drawing.Point(385, 457)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 16
        Me.PictureBox9.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(421, 466)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(445, 466)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 18
        '
        'PictureBox10
        '
        Me.PictureBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10.Location = New System.Drawing.Point(470, 457)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 19
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox11.Location = New System.Drawing.Point(503, 457)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 20
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12.Location = New System.Drawing.Point(536, 457)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.TabIndex = 21
        Me.PictureBox12.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(572, 462)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(118, 21)
        Me.ComboBox1.TabIndex = 22
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(694, 460)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(55, 25)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "radios"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.Location = New System.Drawing.Point(756, 452)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 25
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(118, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 26
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(224, 30)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 27
        Me.TextBox3.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(12, 56)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 95)
        Me.ListBox1.TabIndex = 28
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(218, 56)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(200, 95)
        Me.ListBox2.TabIndex = 29
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(330, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.AutoSize = True
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(350, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.AutoSize = True
        Me.Label3.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(424, 56)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar1.TabIndex = 32
        Me.ProgressBar1.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(424, 85)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar2.TabIndex = 33
        Me.ProgressBar2.Visible = False
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(424, 114)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar3.TabIndex = 34
        Me.ProgressBar3.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(530, 56)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar1.TabIndex = 35
        Me.TrackBar1.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.Text = "lecteur média"
        Me.NotifyIcon1.Visible = True
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.Text = "Mise à jour"
        '
        'NotifyIcon3
        '
        Me.NotifyIcon3.Text = "Mise à jour"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "vidéo|*.mp4;*.mkv;*.ts;*.avi;*.mov;*.wmv|musique|*.mp3"
        Me.OpenFileDialog2.Title = "Ouvrir un fichier"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 60000
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer8
        '
        Me.Timer8.Interval = 5000
        '
        'Timer9
        '
        Me.Timer9.Enabled = True
        Me.Timer9.Interval = 1000
        '
        'Timer10
        '
        Me.Timer10.Interval = 5000
        '
        'Timer11
        '
        Me.Timer11.Interval = 1000
        '
        'Timer12
        '
        Me.Timer12.Interval = 5000
        '
        'Timer13
        '
        Me.Timer13.Interval = 30000
        '
        'Timer15
        '
        Me.Timer15.Interval = 5000
        '
        'Timer16
        '
        Me.Timer16.Interval = 5000
        '
        'Timer17
        '
        Me.Timer17.Interval = 60000
        '
        'Timer18
        '
        Me.Timer18.Enabled = True
        Me.Timer18.Interval = 30000
        '
        'Timer19
        '
        Me.Timer19.Interval = 1000
        '
        'Timer20
        '
        Me.Timer20.Interval = 5000
        '
        'Timer21
        '
        Me.Timer21.Interval = 5000
        '
        'Timer22
        '
        Me.Timer22.Interval = 5000
        '
        'Timer23
        '
        Me.Timer23.Enabled = True
        Me.Timer23.Interval = 10000
        '
        'Timer24
        '
        Me.Timer24.Interval = 1000
        '
        'Timer25
        '
        Me.Timer25.Interval = 300000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.GunaMetroTrackBar1)
        Me.Controls.Add(Me.GunaAdvenceButton2)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.GunaAdvenceButton1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "lecteur média"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GunaMetroTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PictureBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FichierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OuvrirUnFicherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OuvrirLeLecteurCDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OuvrirLesOptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitterLeLecteurToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MédiaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VolumeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PleinToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VolumeToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VolumeMuteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A10ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A20ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A30ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A40ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A50ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A60ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A70ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A80ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A90ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents ToolStripMenuItem12 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As ToolStripMenuItem
End Class
