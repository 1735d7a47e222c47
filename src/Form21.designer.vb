<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form21
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form21))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirLéditeurDeTexteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LireUnTexteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterDictéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToutQuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DictéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjouterUneDictéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DictéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppirmerUneDictéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PausseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenêtreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GunaMetroTrackBar1 = New Guna.UI.WinForms.GunaMetroTrackBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Process1 = New System.Diagnostics.Process()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionToolStripMenuItem, Me.DictéeToolStripMenuItem, Me.FenêtreToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(238, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirLéditeurDeTexteToolStripMenuItem, Me.LireUnTexteToolStripMenuItem, Me.QuitterToolStripMenuItem})
        Me.OptionToolStripMenuItem.Image = CType(resources.GetObject("OptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'OuvrirLéditeurDeTexteToolStripMenuItem
        '
        Me.OuvrirLéditeurDeTexteToolStripMenuItem.Image = CType(resources.GetObject("OuvrirLéditeurDeTexteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirLéditeurDeTexteToolStripMenuItem.Name = "OuvrirLéditeurDeTexteToolStripMenuItem"
        Me.OuvrirLéditeurDeTexteToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.OuvrirLéditeurDeTexteToolStripMenuItem.Text = "Ouvrir l'éditeur de texte"
        '
        'LireUnTexteToolStripMenuItem
        '
        Me.LireUnTexteToolStripMenuItem.Image = CType(resources.GetObject("LireUnTexteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LireUnTexteToolStripMenuItem.Name = "LireUnTexteToolStripMenuItem"
        Me.LireUnTexteToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.LireUnTexteToolStripMenuItem.Text = "Lire un texte"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitterDictéeToolStripMenuItem, Me.ToutQuitterToolStripMenuItem})
        Me.QuitterToolStripMenuItem.Image = CType(resources.GetObject("QuitterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'QuitterDictéeToolStripMenuItem
        '
        Me.QuitterDictéeToolStripMenuItem.Image = CType(resources.GetObject("QuitterDictéeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitterDictéeToolStripMenuItem.Name = "QuitterDictéeToolStripMenuItem"
        Me.QuitterDictéeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.QuitterDictéeToolStripMenuItem.Text = "Quitter Dictée ++"
        '
        'ToutQuitterToolStripMenuItem
        '
        Me.ToutQuitterToolStripMenuItem.Image = CType(resources.GetObject("ToutQuitterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToutQuitterToolStripMenuItem.Name = "ToutQuitterToolStripMenuItem"
        Me.ToutQuitterToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ToutQuitterToolStripMenuItem.Text = "Tout quitter"
        '
        'DictéeToolStripMenuItem
        '
        Me.DictéeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjouterUneDictéeToolStripMenuItem, Me.DictéToolStripMenuItem, Me.SuppirmerUneDictéeToolStripMenuItem, Me.VolumeToolStripMenuItem, Me.PlayToolStripMenuItem, Me.PausseToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.DictéeToolStripMenuItem.Image = CType(resources.GetObject("DictéeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DictéeToolStripMenuItem.Name = "DictéeToolStripMenuItem"
        Me.DictéeToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.DictéeToolStripMenuItem.Text = "Dictée"
        '
        'AjouterUneDictéeToolStripMenuItem
        '
        Me.AjouterUneDictéeToolStripMenuItem.Image = CType(resources.GetObject("AjouterUneDictéeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AjouterUneDictéeToolStripMenuItem.Name = "AjouterUneDictéeToolStripMenuItem"
        Me.AjouterUneDictéeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AjouterUneDictéeToolStripMenuItem.Text = "Ajouter une dictée"
        '
        'DictéToolStripMenuItem
        '
        Me.DictéToolStripMenuItem.Image = CType(resources.GetObject("DictéToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DictéToolStripMenuItem.Name = "DictéToolStripMenuItem"
        Me.DictéToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DictéToolStripMenuItem.Text = "Dictée store"
        '
        'SuppirmerUneDictéeToolStripMenuItem
        '
        Me.SuppirmerUneDictéeToolStripMenuItem.Image = CType(resources.GetObject("SuppirmerUneDictéeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SuppirmerUneDictéeToolStripMenuItem.Name = "SuppirmerUneDictéeToolStripMenuItem"
        Me.SuppirmerUneDictéeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.SuppirmerUneDictéeToolStripMenuItem.Text = "Supprimer une dictée"
        '
        'VolumeToolStripMenuItem
        '
        Me.VolumeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripMenuItem1, Me.VolumeMuteToolStripMenuItem})
        Me.VolumeToolStripMenuItem.Image = CType(resources.GetObject("VolumeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VolumeToolStripMenuItem.Name = "VolumeToolStripMenuItem"
        Me.VolumeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.VolumeToolStripMenuItem.Text = "Volume"
        '
        'VolumeToolStripMenuItem1
        '
        Me.VolumeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A10ToolStripMenuItem, Me.A20ToolStripMenuItem, Me.A30ToolStripMenuItem, Me.A40ToolStripMenuItem, Me.A50ToolStripMenuItem, Me.A60ToolStripMenuItem, Me.A70ToolStripMenuItem, Me.A80ToolStripMenuItem, Me.A90ToolStripMenuItem, Me.A100ToolStripMenuItem})
        Me.VolumeToolStripMenuItem1.Image = My.Resources.Resources._25695
        Me.VolumeToolStripMenuItem1.Name = "VolumeToolStripMenuItem1"
        Me.VolumeToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.VolumeToolStripMenuItem1.Text = "Volume"
        '
        'A10ToolStripMenuItem
        '
        Me.A10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.A10ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A10ToolStripMenuItem.Name = "A10ToolStripMenuItem"
        Me.A10ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A10ToolStripMenuItem.Text = "1 a 10%"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem2.Text = "1%"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem3.Text = "2%"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem4.Text = "3%"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem5.Text = "4%"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem6.Text = "5%"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem7.Text = "6%"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem8.Text = "7%"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem9.Text = "8%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem10.Text = "9%"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem11.Text = "10%"
        '
        'A20ToolStripMenuItem
        '
        Me.A20ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21})
        Me.A20ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A20ToolStripMenuItem.Name = "A20ToolStripMenuItem"
        Me.A20ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A20ToolStripMenuItem.Text = "11 a 20%"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem12.Text = "11%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem13.Text = "12%"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem14.Text = "13%"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem15.Text = "14%"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem16.Text = "15%"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem17.Text = "16%"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem18.Text = "17%"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem19.Text = "18%"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem20.Text = "19%"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem21.Text = "20%"
        '
        'A30ToolStripMenuItem
        '
        Me.A30ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31})
        Me.A30ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A30ToolStripMenuItem.Name = "A30ToolStripMenuItem"
        Me.A30ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A30ToolStripMenuItem.Text = "21 a 30%"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem22.Text = "21%"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem23.Text = "22%"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem24.Text = "23%"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem25.Text = "24%"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem26.Text = "25%"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem27.Text = "26%"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem28.Text = "27%"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem29.Text = "28%"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem30.Text = "29%"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem31.Text = "30%"
        '
        'A40ToolStripMenuItem
        '
        Me.A40ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem32, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37, Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41})
        Me.A40ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A40ToolStripMenuItem.Name = "A40ToolStripMenuItem"
        Me.A40ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A40ToolStripMenuItem.Text = "31 a 40%"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem32.Text = "31%"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem33.Text = "32%"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem34.Text = "33%"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem35.Text = "34%"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem36.Text = "35%"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem37.Text = "36%"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem38.Text = "37%"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem39.Text = "38%"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem40.Text = "39%"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem41.Text = "40%"
        '
        'A50ToolStripMenuItem
        '
        Me.A50ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem42, Me.ToolStripMenuItem43, Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem48, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51})
        Me.A50ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A50ToolStripMenuItem.Name = "A50ToolStripMenuItem"
        Me.A50ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A50ToolStripMenuItem.Text = "41 a 50%"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem42.Text = "41%"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem43.Text = "42%"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem44.Text = "43%"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem45.Text = "44%"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem46.Text = "45%"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem47.Text = "46%"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem48.Text = "47%"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem49.Text = "48%"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem50.Text = "49%"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem51.Text = "50%"
        '
        'A60ToolStripMenuItem
        '
        Me.A60ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem52, Me.ToolStripMenuItem53, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.ToolStripMenuItem58, Me.ToolStripMenuItem59, Me.ToolStripMenuItem60, Me.ToolStripMenuItem61})
        Me.A60ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A60ToolStripMenuItem.Name = "A60ToolStripMenuItem"
        Me.A60ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A60ToolStripMenuItem.Text = "51 a 60%"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem52.Text = "51%"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem53.Text = "52%"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem54.Text = "53%"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem55.Text = "54%"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem56.Text = "55%"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem57.Text = "56%"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem58.Text = "57%"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem59.Text = "58%"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem60.Text = "59%"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem61.Text = "60%"
        '
        'A70ToolStripMenuItem
        '
        Me.A70ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem62, Me.ToolStripMenuItem63, Me.ToolStripMenuItem64, Me.ToolStripMenuItem65, Me.ToolStripMenuItem66, Me.ToolStripMenuItem67, Me.ToolStripMenuItem68, Me.ToolStripMenuItem69, Me.ToolStripMenuItem70, Me.ToolStripMenuItem71})
        Me.A70ToolStripMenuItem.Image = My.Resources.Resources._256951
        Me.A70ToolStripMenuItem.Name = "A70ToolStripMenuItem"
        Me.A70ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A70ToolStripMenuItem.Text = "61 a 70%"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem62.Text = "61%"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem63.Text = "62%"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem64.Text = "63%"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem65.Text = "64%"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem66.Text = "65%"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem67.Text = "66%"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem68.Text = "67%"
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem69.Text = "68%"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem70.Text = "69%"
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem71.Text = "70%"
        '
        'A80ToolStripMenuItem
        '
        Me.A80ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem72, Me.ToolStripMenuItem73, Me.ToolStripMenuItem74, Me.ToolStripMenuItem75, Me.ToolStripMenuItem76, Me.ToolStripMenuItem77, Me.ToolStripMenuItem78, Me.ToolStripMenuItem79, Me.ToolStripMenuItem80, Me.ToolStripMenuItem81})
        Me.A80ToolStripMenuItem.Image = My.Resources.Resources._25695
        Me.A80ToolStripMenuItem.Name = "A80ToolStripMenuItem"
        Me.A80ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A80ToolStripMenuItem.Text = "71 a 80%"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem72.Text = "71%"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem73.Text = "72%"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem74.Text = "73%"
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        Me.ToolStripMenuItem75.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem75.Text = "74%"
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        Me.ToolStripMenuItem76.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem76.Text = "75%"
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        Me.ToolStripMenuItem77.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem77.Text = "76%"
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        Me.ToolStripMenuItem78.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem78.Text = "77%"
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        Me.ToolStripMenuItem79.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem79.Text = "78%"
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        Me.ToolStripMenuItem80.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem80.Text = "79%"
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        Me.ToolStripMenuItem81.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem81.Text = "80%"
        '
        'A90ToolStripMenuItem
        '
        Me.A90ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem82, Me.ToolStripMenuItem83, Me.ToolStripMenuItem84, Me.ToolStripMenuItem85, Me.ToolStripMenuItem86, Me.ToolStripMenuItem87, Me.ToolStripMenuItem88, Me.ToolStripMenuItem89, Me.ToolStripMenuItem90, Me.ToolStripMenuItem91})
        Me.A90ToolStripMenuItem.Image = My.Resources.Resources._25695
        Me.A90ToolStripMenuItem.Name = "A90ToolStripMenuItem"
        Me.A90ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A90ToolStripMenuItem.Text = "81 a 90%"
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        Me.ToolStripMenuItem82.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem82.Text = "81%"
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        Me.ToolStripMenuItem83.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem83.Text = "82%"
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        Me.ToolStripMenuItem84.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem84.Text = "83%"
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        Me.ToolStripMenuItem85.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem85.Text = "84%"
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        Me.ToolStripMenuItem86.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem86.Text = "85%"
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        Me.ToolStripMenuItem87.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem87.Text = "86%"
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        Me.ToolStripMenuItem88.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem88.Text = "87%"
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        Me.ToolStripMenuItem89.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem89.Text = "88%"
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        Me.ToolStripMenuItem90.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem90.Text = "89%"
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        Me.ToolStripMenuItem91.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripMenuItem91.Text = "90%"
        '
        'A100ToolStripMenuItem
        '
        Me.A100ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem92, Me.ToolStripMenuItem93, Me.ToolStripMenuItem94, Me.ToolStripMenuItem95, Me.ToolStripMenuItem96, Me.ToolStripMenuItem97, Me.ToolStripMenuItem98, Me.ToolStripMenuItem99, Me.ToolStripMenuItem100, Me.ToolStripMenuItem101})
        Me.A100ToolStripMenuItem.Image = My.Resources.Resources._25695
        Me.A100ToolStripMenuItem.Name = "A100ToolStripMenuItem"
        Me.A100ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.A100ToolStripMenuItem.Text = "91 a 100%"
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        Me.ToolStripMenuItem92.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem92.Text = "91%"
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        Me.ToolStripMenuItem93.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem93.Text = "92%"
        '
        'ToolStripMenuItem94
        '
        Me.ToolStripMenuItem94.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem94.Name = "ToolStripMenuItem94"
        Me.ToolStripMenuItem94.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem94.Text = "93%"
        '
        'ToolStripMenuItem95
        '
        Me.ToolStripMenuItem95.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem95.Name = "ToolStripMenuItem95"
        Me.ToolStripMenuItem95.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem95.Text = "94%"
        '
        'ToolStripMenuItem96
        '
        Me.ToolStripMenuItem96.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem96.Name = "ToolStripMenuItem96"
        Me.ToolStripMenuItem96.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem96.Text = "95%"
        '
        'ToolStripMenuItem97
        '
        Me.ToolStripMenuItem97.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem97.Name = "ToolStripMenuItem97"
        Me.ToolStripMenuItem97.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem97.Text = "96%"
        '
        'ToolStripMenuItem98
        '
        Me.ToolStripMenuItem98.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem98.Name = "ToolStripMenuItem98"
        Me.ToolStripMenuItem98.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem98.Text = "97%"
        '
        'ToolStripMenuItem99
        '
        Me.ToolStripMenuItem99.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem99.Name = "ToolStripMenuItem99"
        Me.ToolStripMenuItem99.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem99.Text = "98%"
        '
        'ToolStripMenuItem100
        '
        Me.ToolStripMenuItem100.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem100.Name = "ToolStripMenuItem100"
        Me.ToolStripMenuItem100.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem100.Text = "99%"
        '
        'ToolStripMenuItem101
        '
        Me.ToolStripMenuItem101.Image = My.Resources.Resources._25695
        Me.ToolStripMenuItem101.Name = "ToolStripMenuItem101"
        Me.ToolStripMenuItem101.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem101.Text = "100%"
        '
        'VolumeMuteToolStripMenuItem
        '
        Me.VolumeMuteToolStripMenuItem.Image = CType(resources.GetObject("VolumeMuteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VolumeMuteToolStripMenuItem.Name = "VolumeMuteToolStripMenuItem"
        Me.VolumeMuteToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.VolumeMuteToolStripMenuItem.Text = "Volume mute"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Image = CType(resources.GetObject("PlayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'PausseToolStripMenuItem
        '
        Me.PausseToolStripMenuItem.Image = CType(resources.GetObject("PausseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PausseToolStripMenuItem.Name = "PausseToolStripMenuItem"
        Me.PausseToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.PausseToolStripMenuItem.Text = "Pause"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = CType(resources.GetObject("StopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'FenêtreToolStripMenuItem
        '
        Me.FenêtreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimiserToolStripMenuItem})
        Me.FenêtreToolStripMenuItem.Image = CType(resources.GetObject("FenêtreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FenêtreToolStripMenuItem.Name = "FenêtreToolStripMenuItem"
        Me.FenêtreToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.FenêtreToolStripMenuItem.Text = "Fenêtre"
        '
        'MinimiserToolStripMenuItem
        '
        Me.MinimiserToolStripMenuItem.Image = CType(resources.GetObject("MinimiserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinimiserToolStripMenuItem.Name = "MinimiserToolStripMenuItem"
        Me.MinimiserToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.MinimiserToolStripMenuItem.Text = "Minimiser"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(0, 27)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 51)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(238, 62)
        Me.AxWindowsMediaPlayer1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(111, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(84, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(21, 18)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "-"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(184, 97)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(21, 18)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(42, 87)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(36, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 87)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(36, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 87)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1.Location = New System.Drawing.Point(0, 87)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(238, 40)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "mp3|*.mp3"
        '
        'GunaMetroTrackBar1
        '
        Me.GunaMetroTrackBar1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GunaMetroTrackBar1.Location = New System.Drawing.Point(0, 67)
        Me.GunaMetroTrackBar1.Name = "GunaMetroTrackBar1"
        Me.GunaMetroTrackBar1.Size = New System.Drawing.Size(238, 22)
        Me.GunaMetroTrackBar1.TabIndex = 7
        Me.GunaMetroTrackBar1.TrackColor = System.Drawing.Color.Black
        Me.GunaMetroTrackBar1.TrackHoverColor = System.Drawing.Color.Black
        Me.GunaMetroTrackBar1.TrackIdleColor = System.Drawing.Color.White
        Me.GunaMetroTrackBar1.TrackPressedColor = System.Drawing.Color.Black
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1
        '
        'Timer3
        '
        Me.Timer3.Interval = 1
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.FileName = "C:\Program Files (x86)\Windows NT\Accessories\wordpad.exe"
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'Form21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 127)
        Me.Controls.Add(Me.GunaMetroTrackBar1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(254, 166)
        Me.MinimumSize = New System.Drawing.Size(254, 166)
        Me.Name = "Form21"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dictée ++"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LireUnTexteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AjouterUneDictéeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DictéToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SuppirmerUneDictéeToolStripMenuItem As ToolStripMenuItem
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
    Friend WithEvents MinimiserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Timer2 As Timer
End Class
