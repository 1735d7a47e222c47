<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class le_mystère_du_cercle_rouge_2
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(le_mystère_du_cercle_rouge_2))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LireLeTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VistesseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrackBar1volume = New System.Windows.Forms.TrackBar()
        Me.TrackBar2vistesse = New System.Windows.Forms.TrackBar()
        Me.Labelvitse = New System.Windows.Forms.Label()
        Me.Labelvolume = New System.Windows.Forms.Label()
        Me.A10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A10ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStripMenuItem102 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem103 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem104 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem105 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem106 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem107 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem108 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem109 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem110 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem111 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem112 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem113 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem114 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem115 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem116 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem117 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem118 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem119 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem120 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem121 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem122 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem123 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.TrackBar1volume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2vistesse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 33)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(800, 411)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LireLeTextToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 26)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LireLeTextToolStripMenuItem
        '
        Me.LireLeTextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripMenuItem, Me.VistesseToolStripMenuItem, Me.LireToolStripMenuItem})
        Me.LireLeTextToolStripMenuItem.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LireLeTextToolStripMenuItem.Image = CType(resources.GetObject("LireLeTextToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LireLeTextToolStripMenuItem.Name = "LireLeTextToolStripMenuItem"
        Me.LireLeTextToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.LireLeTextToolStripMenuItem.Text = "Lire le text"
        '
        'VolumeToolStripMenuItem
        '
        Me.VolumeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A10ToolStripMenuItem, Me.A20ToolStripMenuItem, Me.A30ToolStripMenuItem, Me.A40ToolStripMenuItem, Me.A50ToolStripMenuItem, Me.A60ToolStripMenuItem, Me.A70ToolStripMenuItem, Me.A80ToolStripMenuItem, Me.A90ToolStripMenuItem, Me.A10ToolStripMenuItem1})
        Me.VolumeToolStripMenuItem.Image = CType(resources.GetObject("VolumeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VolumeToolStripMenuItem.Name = "VolumeToolStripMenuItem"
        Me.VolumeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VolumeToolStripMenuItem.Text = "volume"
        '
        'VistesseToolStripMenuItem
        '
        Me.VistesseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A10ToolStripMenuItem2, Me.A10ToolStripMenuItem3})
        Me.VistesseToolStripMenuItem.Image = CType(resources.GetObject("VistesseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VistesseToolStripMenuItem.Name = "VistesseToolStripMenuItem"
        Me.VistesseToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VistesseToolStripMenuItem.Text = "vistesse"
        '
        'LireToolStripMenuItem
        '
        Me.LireToolStripMenuItem.Image = CType(resources.GetObject("LireToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LireToolStripMenuItem.Name = "LireToolStripMenuItem"
        Me.LireToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LireToolStripMenuItem.Text = "Lire"
        '
        'TrackBar1volume
        '
        Me.TrackBar1volume.Location = New System.Drawing.Point(553, 4)
        Me.TrackBar1volume.Maximum = 100
        Me.TrackBar1volume.Name = "TrackBar1volume"
        Me.TrackBar1volume.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar1volume.TabIndex = 4
        Me.TrackBar1volume.Value = 50
        Me.TrackBar1volume.Visible = False
        '
        'TrackBar2vistesse
        '
        Me.TrackBar2vistesse.Location = New System.Drawing.Point(684, 4)
        Me.TrackBar2vistesse.Minimum = -10
        Me.TrackBar2vistesse.Name = "TrackBar2vistesse"
        Me.TrackBar2vistesse.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar2vistesse.TabIndex = 4
        Me.TrackBar2vistesse.Visible = False
        '
        'Labelvitse
        '
        Me.Labelvitse.AutoSize = True
        Me.Labelvitse.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelvitse.Location = New System.Drawing.Point(226, 4)
        Me.Labelvitse.Name = "Labelvitse"
        Me.Labelvitse.Size = New System.Drawing.Size(56, 18)
        Me.Labelvitse.TabIndex = 5
        Me.Labelvitse.Text = "Label1"
        '
        'Labelvolume
        '
        Me.Labelvolume.AutoSize = True
        Me.Labelvolume.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelvolume.Location = New System.Drawing.Point(117, 4)
        Me.Labelvolume.Name = "Labelvolume"
        Me.Labelvolume.Size = New System.Drawing.Size(56, 18)
        Me.Labelvolume.TabIndex = 5
        Me.Labelvolume.Text = "Label1"
        '
        'A10ToolStripMenuItem
        '
        Me.A10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31, Me.ToolStripMenuItem32, Me.ToolStripMenuItem33})
        Me.A10ToolStripMenuItem.Image = CType(resources.GetObject("A10ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A10ToolStripMenuItem.Name = "A10ToolStripMenuItem"
        Me.A10ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A10ToolStripMenuItem.Text = "1 a 10%"
        '
        'A20ToolStripMenuItem
        '
        Me.A20ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37, Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41, Me.ToolStripMenuItem42, Me.ToolStripMenuItem43})
        Me.A20ToolStripMenuItem.Image = CType(resources.GetObject("A20ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A20ToolStripMenuItem.Name = "A20ToolStripMenuItem"
        Me.A20ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A20ToolStripMenuItem.Text = "11 a 20%"
        '
        'A30ToolStripMenuItem
        '
        Me.A30ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem48, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53})
        Me.A30ToolStripMenuItem.Image = CType(resources.GetObject("A30ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A30ToolStripMenuItem.Name = "A30ToolStripMenuItem"
        Me.A30ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A30ToolStripMenuItem.Text = "21 a 30%"
        '
        'A40ToolStripMenuItem
        '
        Me.A40ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.ToolStripMenuItem58, Me.ToolStripMenuItem59, Me.ToolStripMenuItem60, Me.ToolStripMenuItem61, Me.ToolStripMenuItem62, Me.ToolStripMenuItem63})
        Me.A40ToolStripMenuItem.Image = CType(resources.GetObject("A40ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A40ToolStripMenuItem.Name = "A40ToolStripMenuItem"
        Me.A40ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A40ToolStripMenuItem.Text = "31 a 40%"
        '
        'A50ToolStripMenuItem
        '
        Me.A50ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem64, Me.ToolStripMenuItem65, Me.ToolStripMenuItem66, Me.ToolStripMenuItem67, Me.ToolStripMenuItem68, Me.ToolStripMenuItem69, Me.ToolStripMenuItem70, Me.ToolStripMenuItem71, Me.ToolStripMenuItem72, Me.ToolStripMenuItem73})
        Me.A50ToolStripMenuItem.Image = CType(resources.GetObject("A50ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A50ToolStripMenuItem.Name = "A50ToolStripMenuItem"
        Me.A50ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A50ToolStripMenuItem.Text = "41 a 50%"
        '
        'A60ToolStripMenuItem
        '
        Me.A60ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem74, Me.ToolStripMenuItem75, Me.ToolStripMenuItem76, Me.ToolStripMenuItem77, Me.ToolStripMenuItem78, Me.ToolStripMenuItem79, Me.ToolStripMenuItem80, Me.ToolStripMenuItem81, Me.ToolStripMenuItem82, Me.ToolStripMenuItem83})
        Me.A60ToolStripMenuItem.Image = CType(resources.GetObject("A60ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A60ToolStripMenuItem.Name = "A60ToolStripMenuItem"
        Me.A60ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A60ToolStripMenuItem.Text = "51 a 60%"
        '
        'A70ToolStripMenuItem
        '
        Me.A70ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem84, Me.ToolStripMenuItem85, Me.ToolStripMenuItem86, Me.ToolStripMenuItem87, Me.ToolStripMenuItem88, Me.ToolStripMenuItem89, Me.ToolStripMenuItem90, Me.ToolStripMenuItem91, Me.ToolStripMenuItem92, Me.ToolStripMenuItem93})
        Me.A70ToolStripMenuItem.Image = CType(resources.GetObject("A70ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A70ToolStripMenuItem.Name = "A70ToolStripMenuItem"
        Me.A70ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A70ToolStripMenuItem.Text = "61 a 70%"
        '
        'A80ToolStripMenuItem
        '
        Me.A80ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem94, Me.ToolStripMenuItem95, Me.ToolStripMenuItem96, Me.ToolStripMenuItem97, Me.ToolStripMenuItem98, Me.ToolStripMenuItem99, Me.ToolStripMenuItem100, Me.ToolStripMenuItem101, Me.ToolStripMenuItem102, Me.ToolStripMenuItem103})
        Me.A80ToolStripMenuItem.Image = CType(resources.GetObject("A80ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A80ToolStripMenuItem.Name = "A80ToolStripMenuItem"
        Me.A80ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A80ToolStripMenuItem.Text = "71 a 80%"
        '
        'A90ToolStripMenuItem
        '
        Me.A90ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem104, Me.ToolStripMenuItem105, Me.ToolStripMenuItem106, Me.ToolStripMenuItem107, Me.ToolStripMenuItem108, Me.ToolStripMenuItem109, Me.ToolStripMenuItem110, Me.ToolStripMenuItem111, Me.ToolStripMenuItem112, Me.ToolStripMenuItem113})
        Me.A90ToolStripMenuItem.Image = CType(resources.GetObject("A90ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.A90ToolStripMenuItem.Name = "A90ToolStripMenuItem"
        Me.A90ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.A90ToolStripMenuItem.Text = "81 a 90%"
        '
        'A10ToolStripMenuItem1
        '
        Me.A10ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem114, Me.ToolStripMenuItem115, Me.ToolStripMenuItem116, Me.ToolStripMenuItem117, Me.ToolStripMenuItem118, Me.ToolStripMenuItem119, Me.ToolStripMenuItem120, Me.ToolStripMenuItem121, Me.ToolStripMenuItem122, Me.ToolStripMenuItem123})
        Me.A10ToolStripMenuItem1.Image = CType(resources.GetObject("A10ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.A10ToolStripMenuItem1.Name = "A10ToolStripMenuItem1"
        Me.A10ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.A10ToolStripMenuItem1.Text = "91 a 100%"
        '
        'A10ToolStripMenuItem2
        '
        Me.A10ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.A10ToolStripMenuItem2.Image = CType(resources.GetObject("A10ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.A10ToolStripMenuItem2.Name = "A10ToolStripMenuItem2"
        Me.A10ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.A10ToolStripMenuItem2.Text = "0 a 10"
        '
        'A10ToolStripMenuItem3
        '
        Me.A10ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21, Me.ToolStripMenuItem22, Me.ToolStripMenuItem23})
        Me.A10ToolStripMenuItem3.Image = CType(resources.GetObject("A10ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.A10ToolStripMenuItem3.Name = "A10ToolStripMenuItem3"
        Me.A10ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.A10ToolStripMenuItem3.Text = "0 a -10"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2.Text = "0"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Text = "1"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem4.Text = "2"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem5.Text = "3"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem6.Text = "4"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem7.Text = "5"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem8.Text = "6"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem9.Text = "7"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem10.Text = "8"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem11.Text = "9"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem12.Text = "10"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem13.Text = "0"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem14.Text = "-1"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem15.Text = "-2"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem16.Text = "-3"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem17.Text = "-4"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = CType(resources.GetObject("ToolStripMenuItem18.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem18.Text = "-5"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = CType(resources.GetObject("ToolStripMenuItem19.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem19.Text = "-6"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = CType(resources.GetObject("ToolStripMenuItem20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem20.Text = "-7"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = CType(resources.GetObject("ToolStripMenuItem21.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem21.Text = "-8"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = CType(resources.GetObject("ToolStripMenuItem22.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem22.Text = "-9"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Image = CType(resources.GetObject("ToolStripMenuItem23.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem23.Text = "-10"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Image = CType(resources.GetObject("ToolStripMenuItem24.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem24.Text = "1%"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = CType(resources.GetObject("ToolStripMenuItem25.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem25.Text = "2%"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Image = CType(resources.GetObject("ToolStripMenuItem26.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem26.Text = "3%"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Image = CType(resources.GetObject("ToolStripMenuItem27.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem27.Text = "4%"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Image = CType(resources.GetObject("ToolStripMenuItem28.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem28.Text = "5%"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = CType(resources.GetObject("ToolStripMenuItem29.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem29.Text = "6%"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = CType(resources.GetObject("ToolStripMenuItem30.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem30.Text = "7%"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Image = CType(resources.GetObject("ToolStripMenuItem31.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem31.Text = "8%"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Image = CType(resources.GetObject("ToolStripMenuItem32.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem32.Text = "9%"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = CType(resources.GetObject("ToolStripMenuItem33.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem33.Text = "10%"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Image = CType(resources.GetObject("ToolStripMenuItem34.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem34.Text = "11%"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Image = CType(resources.GetObject("ToolStripMenuItem35.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem35.Text = "12%"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Image = CType(resources.GetObject("ToolStripMenuItem36.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem36.Text = "13%"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = CType(resources.GetObject("ToolStripMenuItem37.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem37.Text = "14%"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Image = CType(resources.GetObject("ToolStripMenuItem38.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem38.Text = "15%"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = CType(resources.GetObject("ToolStripMenuItem39.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem39.Text = "16%"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Image = CType(resources.GetObject("ToolStripMenuItem40.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem40.Text = "17%"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Image = CType(resources.GetObject("ToolStripMenuItem41.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem41.Text = "18%"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Image = CType(resources.GetObject("ToolStripMenuItem42.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem42.Text = "19%"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Image = CType(resources.GetObject("ToolStripMenuItem43.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem43.Text = "20%"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Image = CType(resources.GetObject("ToolStripMenuItem44.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem44.Text = "21%"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = CType(resources.GetObject("ToolStripMenuItem45.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem45.Text = "22%"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = CType(resources.GetObject("ToolStripMenuItem46.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem46.Text = "23%"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = CType(resources.GetObject("ToolStripMenuItem47.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem47.Text = "24%"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Image = CType(resources.GetObject("ToolStripMenuItem48.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem48.Text = "25%"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = CType(resources.GetObject("ToolStripMenuItem49.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem49.Text = "26%"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Image = CType(resources.GetObject("ToolStripMenuItem50.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem50.Text = "27%"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = CType(resources.GetObject("ToolStripMenuItem51.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem51.Text = "28%"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Image = CType(resources.GetObject("ToolStripMenuItem52.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem52.Text = "29%"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Image = CType(resources.GetObject("ToolStripMenuItem53.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem53.Text = "30%"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Image = CType(resources.GetObject("ToolStripMenuItem54.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem54.Text = "31%"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = CType(resources.GetObject("ToolStripMenuItem55.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem55.Text = "32%"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Image = CType(resources.GetObject("ToolStripMenuItem56.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem56.Text = "33%"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Image = CType(resources.GetObject("ToolStripMenuItem57.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem57.Text = "34%"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Image = CType(resources.GetObject("ToolStripMenuItem58.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem58.Text = "35%"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Image = CType(resources.GetObject("ToolStripMenuItem59.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem59.Text = "36%"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Image = CType(resources.GetObject("ToolStripMenuItem60.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem60.Text = "37%"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Image = CType(resources.GetObject("ToolStripMenuItem61.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem61.Text = "38%"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Image = CType(resources.GetObject("ToolStripMenuItem62.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem62.Text = "39%"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Image = CType(resources.GetObject("ToolStripMenuItem63.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem63.Text = "40%"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Image = CType(resources.GetObject("ToolStripMenuItem64.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem64.Text = "41%"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Image = CType(resources.GetObject("ToolStripMenuItem65.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem65.Text = "42%"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Image = CType(resources.GetObject("ToolStripMenuItem66.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem66.Text = "43%"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Image = CType(resources.GetObject("ToolStripMenuItem67.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem67.Text = "44%"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Image = CType(resources.GetObject("ToolStripMenuItem68.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem68.Text = "45%"
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Image = CType(resources.GetObject("ToolStripMenuItem69.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem69.Text = "46%"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Image = CType(resources.GetObject("ToolStripMenuItem70.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem70.Text = "47%"
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Image = CType(resources.GetObject("ToolStripMenuItem71.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem71.Text = "48%"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Image = CType(resources.GetObject("ToolStripMenuItem72.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem72.Text = "49%"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Image = CType(resources.GetObject("ToolStripMenuItem73.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem73.Text = "50%"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Image = CType(resources.GetObject("ToolStripMenuItem74.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem74.Text = "51%"
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Image = CType(resources.GetObject("ToolStripMenuItem75.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        Me.ToolStripMenuItem75.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem75.Text = "52%"
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Image = CType(resources.GetObject("ToolStripMenuItem76.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        Me.ToolStripMenuItem76.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem76.Text = "53%"
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Image = CType(resources.GetObject("ToolStripMenuItem77.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        Me.ToolStripMenuItem77.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem77.Text = "54%"
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Image = CType(resources.GetObject("ToolStripMenuItem78.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        Me.ToolStripMenuItem78.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem78.Text = "55%"
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Image = CType(resources.GetObject("ToolStripMenuItem79.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        Me.ToolStripMenuItem79.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem79.Text = "56%"
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Image = CType(resources.GetObject("ToolStripMenuItem80.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        Me.ToolStripMenuItem80.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem80.Text = "57%"
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Image = CType(resources.GetObject("ToolStripMenuItem81.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        Me.ToolStripMenuItem81.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem81.Text = "58%"
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Image = CType(resources.GetObject("ToolStripMenuItem82.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        Me.ToolStripMenuItem82.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem82.Text = "59%"
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Image = CType(resources.GetObject("ToolStripMenuItem83.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        Me.ToolStripMenuItem83.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem83.Text = "60%"
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Image = CType(resources.GetObject("ToolStripMenuItem84.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        Me.ToolStripMenuItem84.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem84.Text = "61%"
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Image = CType(resources.GetObject("ToolStripMenuItem85.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        Me.ToolStripMenuItem85.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem85.Text = "62%"
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Image = CType(resources.GetObject("ToolStripMenuItem86.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        Me.ToolStripMenuItem86.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem86.Text = "63%"
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Image = CType(resources.GetObject("ToolStripMenuItem87.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        Me.ToolStripMenuItem87.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem87.Text = "64%"
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Image = CType(resources.GetObject("ToolStripMenuItem88.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        Me.ToolStripMenuItem88.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem88.Text = "65%"
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Image = CType(resources.GetObject("ToolStripMenuItem89.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        Me.ToolStripMenuItem89.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem89.Text = "66%"
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Image = CType(resources.GetObject("ToolStripMenuItem90.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        Me.ToolStripMenuItem90.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem90.Text = "67%"
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Image = CType(resources.GetObject("ToolStripMenuItem91.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        Me.ToolStripMenuItem91.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem91.Text = "68%"
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Image = CType(resources.GetObject("ToolStripMenuItem92.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        Me.ToolStripMenuItem92.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem92.Text = "69%"
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Image = CType(resources.GetObject("ToolStripMenuItem93.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        Me.ToolStripMenuItem93.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem93.Text = "70%"
        '
        'ToolStripMenuItem94
        '
        Me.ToolStripMenuItem94.Image = CType(resources.GetObject("ToolStripMenuItem94.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem94.Name = "ToolStripMenuItem94"
        Me.ToolStripMenuItem94.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem94.Text = "71%"
        '
        'ToolStripMenuItem95
        '
        Me.ToolStripMenuItem95.Image = CType(resources.GetObject("ToolStripMenuItem95.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem95.Name = "ToolStripMenuItem95"
        Me.ToolStripMenuItem95.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem95.Text = "72%"
        '
        'ToolStripMenuItem96
        '
        Me.ToolStripMenuItem96.Image = CType(resources.GetObject("ToolStripMenuItem96.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem96.Name = "ToolStripMenuItem96"
        Me.ToolStripMenuItem96.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem96.Text = "73%"
        '
        'ToolStripMenuItem97
        '
        Me.ToolStripMenuItem97.Image = CType(resources.GetObject("ToolStripMenuItem97.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem97.Name = "ToolStripMenuItem97"
        Me.ToolStripMenuItem97.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem97.Text = "74%"
        '
        'ToolStripMenuItem98
        '
        Me.ToolStripMenuItem98.Image = CType(resources.GetObject("ToolStripMenuItem98.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem98.Name = "ToolStripMenuItem98"
        Me.ToolStripMenuItem98.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem98.Text = "75%"
        '
        'ToolStripMenuItem99
        '
        Me.ToolStripMenuItem99.Image = CType(resources.GetObject("ToolStripMenuItem99.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem99.Name = "ToolStripMenuItem99"
        Me.ToolStripMenuItem99.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem99.Text = "76%"
        '
        'ToolStripMenuItem100
        '
        Me.ToolStripMenuItem100.Image = CType(resources.GetObject("ToolStripMenuItem100.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem100.Name = "ToolStripMenuItem100"
        Me.ToolStripMenuItem100.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem100.Text = "77%"
        '
        'ToolStripMenuItem101
        '
        Me.ToolStripMenuItem101.Image = CType(resources.GetObject("ToolStripMenuItem101.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem101.Name = "ToolStripMenuItem101"
        Me.ToolStripMenuItem101.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem101.Text = "78%"
        '
        'ToolStripMenuItem102
        '
        Me.ToolStripMenuItem102.Image = CType(resources.GetObject("ToolStripMenuItem102.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem102.Name = "ToolStripMenuItem102"
        Me.ToolStripMenuItem102.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem102.Text = "79%"
        '
        'ToolStripMenuItem103
        '
        Me.ToolStripMenuItem103.Image = CType(resources.GetObject("ToolStripMenuItem103.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem103.Name = "ToolStripMenuItem103"
        Me.ToolStripMenuItem103.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem103.Text = "80%"
        '
        'ToolStripMenuItem104
        '
        Me.ToolStripMenuItem104.Image = CType(resources.GetObject("ToolStripMenuItem104.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem104.Name = "ToolStripMenuItem104"
        Me.ToolStripMenuItem104.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem104.Text = "81%"
        '
        'ToolStripMenuItem105
        '
        Me.ToolStripMenuItem105.Image = CType(resources.GetObject("ToolStripMenuItem105.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem105.Name = "ToolStripMenuItem105"
        Me.ToolStripMenuItem105.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem105.Text = "82%"
        '
        'ToolStripMenuItem106
        '
        Me.ToolStripMenuItem106.Image = CType(resources.GetObject("ToolStripMenuItem106.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem106.Name = "ToolStripMenuItem106"
        Me.ToolStripMenuItem106.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem106.Text = "83%"
        '
        'ToolStripMenuItem107
        '
        Me.ToolStripMenuItem107.Image = CType(resources.GetObject("ToolStripMenuItem107.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem107.Name = "ToolStripMenuItem107"
        Me.ToolStripMenuItem107.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem107.Text = "84%"
        '
        'ToolStripMenuItem108
        '
        Me.ToolStripMenuItem108.Image = CType(resources.GetObject("ToolStripMenuItem108.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem108.Name = "ToolStripMenuItem108"
        Me.ToolStripMenuItem108.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem108.Text = "85%"
        '
        'ToolStripMenuItem109
        '
        Me.ToolStripMenuItem109.Image = CType(resources.GetObject("ToolStripMenuItem109.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem109.Name = "ToolStripMenuItem109"
        Me.ToolStripMenuItem109.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem109.Text = "86%"
        '
        'ToolStripMenuItem110
        '
        Me.ToolStripMenuItem110.Image = CType(resources.GetObject("ToolStripMenuItem110.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem110.Name = "ToolStripMenuItem110"
        Me.ToolStripMenuItem110.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem110.Text = "87%"
        '
        'ToolStripMenuItem111
        '
        Me.ToolStripMenuItem111.Image = CType(resources.GetObject("ToolStripMenuItem111.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem111.Name = "ToolStripMenuItem111"
        Me.ToolStripMenuItem111.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem111.Text = "88%"
        '
        'ToolStripMenuItem112
        '
        Me.ToolStripMenuItem112.Image = CType(resources.GetObject("ToolStripMenuItem112.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem112.Name = "ToolStripMenuItem112"
        Me.ToolStripMenuItem112.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem112.Text = "89%"
        '
        'ToolStripMenuItem113
        '
        Me.ToolStripMenuItem113.Image = CType(resources.GetObject("ToolStripMenuItem113.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem113.Name = "ToolStripMenuItem113"
        Me.ToolStripMenuItem113.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem113.Text = "90%"
        '
        'ToolStripMenuItem114
        '
        Me.ToolStripMenuItem114.Image = CType(resources.GetObject("ToolStripMenuItem114.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem114.Name = "ToolStripMenuItem114"
        Me.ToolStripMenuItem114.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem114.Text = "91%"
        '
        'ToolStripMenuItem115
        '
        Me.ToolStripMenuItem115.Image = CType(resources.GetObject("ToolStripMenuItem115.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem115.Name = "ToolStripMenuItem115"
        Me.ToolStripMenuItem115.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem115.Text = "92%"
        '
        'ToolStripMenuItem116
        '
        Me.ToolStripMenuItem116.Image = CType(resources.GetObject("ToolStripMenuItem116.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem116.Name = "ToolStripMenuItem116"
        Me.ToolStripMenuItem116.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem116.Text = "93%"
        '
        'ToolStripMenuItem117
        '
        Me.ToolStripMenuItem117.Image = CType(resources.GetObject("ToolStripMenuItem117.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem117.Name = "ToolStripMenuItem117"
        Me.ToolStripMenuItem117.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem117.Text = "94%"
        '
        'ToolStripMenuItem118
        '
        Me.ToolStripMenuItem118.Image = CType(resources.GetObject("ToolStripMenuItem118.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem118.Name = "ToolStripMenuItem118"
        Me.ToolStripMenuItem118.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem118.Text = "95%"
        '
        'ToolStripMenuItem119
        '
        Me.ToolStripMenuItem119.Image = CType(resources.GetObject("ToolStripMenuItem119.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem119.Name = "ToolStripMenuItem119"
        Me.ToolStripMenuItem119.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem119.Text = "96%"
        '
        'ToolStripMenuItem120
        '
        Me.ToolStripMenuItem120.Image = CType(resources.GetObject("ToolStripMenuItem120.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem120.Name = "ToolStripMenuItem120"
        Me.ToolStripMenuItem120.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem120.Text = "97%"
        '
        'ToolStripMenuItem121
        '
        Me.ToolStripMenuItem121.Image = CType(resources.GetObject("ToolStripMenuItem121.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem121.Name = "ToolStripMenuItem121"
        Me.ToolStripMenuItem121.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem121.Text = "98%"
        '
        'ToolStripMenuItem122
        '
        Me.ToolStripMenuItem122.Image = CType(resources.GetObject("ToolStripMenuItem122.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem122.Name = "ToolStripMenuItem122"
        Me.ToolStripMenuItem122.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem122.Text = "99%"
        '
        'ToolStripMenuItem123
        '
        Me.ToolStripMenuItem123.Image = CType(resources.GetObject("ToolStripMenuItem123.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem123.Name = "ToolStripMenuItem123"
        Me.ToolStripMenuItem123.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem123.Text = "100%"
        '
        'le_mystère_du_cercle_rouge_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Labelvolume)
        Me.Controls.Add(Me.Labelvitse)
        Me.Controls.Add(Me.TrackBar2vistesse)
        Me.Controls.Add(Me.TrackBar1volume)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(816, 489)
        Me.Name = "le_mystère_du_cercle_rouge_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "le mystère du cercle rouge"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.TrackBar1volume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2vistesse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents LireLeTextToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VolumeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VistesseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LireToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A10ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A20ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A30ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A40ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A50ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A60ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A70ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A80ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A90ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A10ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents A10ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents A10ToolStripMenuItem3 As ToolStripMenuItem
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
    Friend WithEvents ToolStripMenuItem12 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As ToolStripMenuItem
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
    Friend WithEvents ToolStripMenuItem102 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem103 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem104 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem105 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem106 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem107 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem108 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem109 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem110 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem111 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem112 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem113 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem114 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem115 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem116 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem117 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem118 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem119 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem120 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem121 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem122 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem123 As ToolStripMenuItem

End Class
