Partial Class Form3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ChromeTabcontrol1 = New Global.lecteur_média.ChromeTabcontrol()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.Buckup = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.ChromeTabcontrol2 = New Global.lecteur_média.ChromeTabcontrol()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GunaLabel7 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch4 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel8 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch2 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel4 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel5 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch3 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel6 = New Guna.UI.WinForms.GunaLabel()
        Me.ChromeButton2 = New Global.lecteur_média.ChromeButton()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.GunaLabel15 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch9 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel14 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel17 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch10 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel16 = New Guna.UI.WinForms.GunaLabel()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.GunaLabel21 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch12 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel20 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel23 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch13 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel22 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel25 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch14 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel24 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel19 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch11 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel18 = New Guna.UI.WinForms.GunaLabel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.GunaLabel12 = New Guna.UI.WinForms.GunaLabel()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.GunaLabel9 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch5 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel10 = New Guna.UI.WinForms.GunaLabel()
        Me.ChromeTabcontrol3 = New Global.lecteur_média.ChromeTabcontrol()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.TabPage27 = New System.Windows.Forms.TabPage()
        Me.TabPage28 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch1 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel27 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch15 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel26 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel28 = New Guna.UI.WinForms.GunaLabel()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ChromeButton1 = New Global.lecteur_média.ChromeButton()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.GunaGoogleSwitch16 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.GunaLabel11 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaGoogleSwitch8 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GunaGoogleSwitch6 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GunaGoogleSwitch7 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GunaGoogleSwitch17 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel13 = New Guna.UI.WinForms.GunaLabel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GunaGoogleSwitch18 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GunaLabel29 = New Guna.UI.WinForms.GunaLabel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GunaGoogleSwitch19 = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GunaLabel30 = New Guna.UI.WinForms.GunaLabel()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.ChromeTabcontrol4 = New Global.lecteur_média.ChromeTabcontrol()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.ChromeTabcontrol5 = New Global.lecteur_média.ChromeTabcontrol()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.CircularProgressBar1 = New CircularProgressBar.CircularProgressBar()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CircularProgressBar3 = New CircularProgressBar.CircularProgressBar()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CircularProgressBar4 = New CircularProgressBar.CircularProgressBar()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CircularProgressBar5 = New CircularProgressBar.CircularProgressBar()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CircularProgressBar6 = New CircularProgressBar.CircularProgressBar()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CircularProgressBar7 = New CircularProgressBar.CircularProgressBar()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CircularProgressBar8 = New CircularProgressBar.CircularProgressBar()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CircularProgressBar2 = New CircularProgressBar.CircularProgressBar()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.ChromeTabcontrol6 = New Global.lecteur_média.ChromeTabcontrol()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.GunaCirclePictureBox1 = New Guna.UI.WinForms.GunaCirclePictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToutSupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog6 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog7 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog3 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.Timer26 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer27 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer28 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer29 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer30 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer31 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer32 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer33 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer34 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer35 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer36 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer37 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer38 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer39 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer40 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer41 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer42 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer43 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer44 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer45 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer46 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer47 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer48 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer49 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer50 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer51 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer57 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer58 = New System.Windows.Forms.Timer(Me.components)
        Me.ChromeTabcontrol1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.Buckup.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.ChromeTabcontrol2.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.ChromeTabcontrol3.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ChromeTabcontrol4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ChromeTabcontrol5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.ChromeTabcontrol6.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GunaCirclePictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChromeTabcontrol1
        '
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage6)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage16)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage17)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage18)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage20)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage1)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage2)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage13)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage19)
        Me.ChromeTabcontrol1.Controls.Add(Me.Buckup)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage9)
        Me.ChromeTabcontrol1.Controls.Add(Me.TabPage10)
        Me.ChromeTabcontrol1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChromeTabcontrol1.Name = "ChromeTabcontrol1"
        Me.ChromeTabcontrol1.SelectedIndex = 0
        Me.ChromeTabcontrol1.ShowOuterBorders = False
        Me.ChromeTabcontrol1.SquareColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChromeTabcontrol1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ChromeTabcontrol2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(792, 494)
        Me.TabPage6.Text = "Lecteurs"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabPage6.TabIndex = 0
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.ChromeTabcontrol3)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(792, 494)
        Me.TabPage16.Text = "Général"
        Me.TabPage16.UseVisualStyleBackColor = True
        Me.TabPage16.TabIndex = 1
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.ListBox1)
        Me.TabPage17.Controls.Add(Me.Button1)
        Me.TabPage17.Controls.Add(Me.Button5)
        Me.TabPage17.Controls.Add(Me.Button3)
        Me.TabPage17.Controls.Add(Me.TextBox3)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(792, 494)
        Me.TabPage17.Text = "Favoris"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.TabPage17.TabIndex = 2
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.ListBox2)
        Me.TabPage18.Controls.Add(Me.Button4)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(792, 494)
        Me.TabPage18.Text = "Historique"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.TabPage18.TabIndex = 3
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.Label4)
        Me.TabPage20.Controls.Add(Me.TextBox1)
        Me.TabPage20.Controls.Add(Me.Label5)
        Me.TabPage20.Controls.Add(Me.TextBox2)
        Me.TabPage20.Controls.Add(Me.Button7)
        Me.TabPage20.Controls.Add(Me.Button8)
        Me.TabPage20.Controls.Add(Me.Label6)
        Me.TabPage20.Controls.Add(Me.Label7)
        Me.TabPage20.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.TabPage20.Controls.Add(Me.Label9)
        Me.TabPage20.Controls.Add(Me.ComboBox6)
        Me.TabPage20.Controls.Add(Me.Label10)
        Me.TabPage20.Controls.Add(Me.Label11)
        Me.TabPage20.Controls.Add(Me.Button9)
        Me.TabPage20.Controls.Add(Me.Button10)
        Me.TabPage20.Controls.Add(Me.Label8)
        Me.TabPage20.Controls.Add(Me.ComboBox5)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(792, 494)
        Me.TabPage20.Text = "Radio"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.TabPage20.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ComboBox9)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button24)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.ComboBox18)
        Me.TabPage1.Controls.Add(Me.GunaLabel11)
        Me.TabPage1.Controls.Add(Me.GunaGoogleSwitch8)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.ComboBox14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(792, 494)
        Me.TabPage1.Text = "Marqueurs"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.PictureBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(792, 494)
        Me.TabPage2.Text = "Compte"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.TabIndex = 6
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Label24)
        Me.TabPage13.Controls.Add(Me.ComboBox17)
        Me.TabPage13.Controls.Add(Me.Label62)
        Me.TabPage13.Controls.Add(Me.GunaGoogleSwitch17)
        Me.TabPage13.Controls.Add(Me.GunaLabel13)
        Me.TabPage13.Controls.Add(Me.Label63)
        Me.TabPage13.Controls.Add(Me.GunaGoogleSwitch18)
        Me.TabPage13.Controls.Add(Me.GunaLabel29)
        Me.TabPage13.Controls.Add(Me.Label64)
        Me.TabPage13.Controls.Add(Me.GunaGoogleSwitch19)
        Me.TabPage13.Controls.Add(Me.Label65)
        Me.TabPage13.Controls.Add(Me.GunaLabel30)
        Me.TabPage13.Controls.Add(Me.ComboBox20)
        Me.TabPage13.Controls.Add(Me.Button48)
        Me.TabPage13.Controls.Add(Me.Label3)
        Me.TabPage13.Controls.Add(Me.ComboBox4)
        Me.TabPage13.Controls.Add(Me.CheckBox13)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(792, 494)
        Me.TabPage13.Text = "Films et séries"
        Me.TabPage13.UseVisualStyleBackColor = True
        Me.TabPage13.TabIndex = 7
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.Button42)
        Me.TabPage19.Controls.Add(Me.Button43)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(792, 494)
        Me.TabPage19.Text = "Contrôle parental"
        Me.TabPage19.UseVisualStyleBackColor = True
        Me.TabPage19.TabIndex = 8
        '
        'Buckup
        '
        Me.Buckup.Controls.Add(Me.ChromeTabcontrol4)
        Me.Buckup.Location = New System.Drawing.Point(4, 22)
        Me.Buckup.Name = "Buckup"
        Me.Buckup.Padding = New System.Windows.Forms.Padding(3)
        Me.Buckup.Size = New System.Drawing.Size(792, 494)
        Me.Buckup.Text = "Sauvegarde"
        Me.Buckup.UseVisualStyleBackColor = True
        Me.Buckup.TabIndex = 9
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Panel20)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(792, 494)
        Me.TabPage9.Text = "Stockage"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.TabPage9.TabIndex = 10
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.ChromeTabcontrol6)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(792, 494)
        Me.TabPage10.Text = "Profils"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.TabPage10.TabIndex = 11
        '
        'ChromeTabcontrol2
        '
        Me.ChromeTabcontrol2.Controls.Add(Me.TabPage21)
        Me.ChromeTabcontrol2.Controls.Add(Me.TabPage22)
        Me.ChromeTabcontrol2.Controls.Add(Me.TabPage23)
        Me.ChromeTabcontrol2.Controls.Add(Me.TabPage24)
        Me.ChromeTabcontrol2.Controls.Add(Me.TabPage25)
        Me.ChromeTabcontrol2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChromeTabcontrol2.Name = "ChromeTabcontrol2"
        Me.ChromeTabcontrol2.SelectedIndex = 0
        Me.ChromeTabcontrol2.ShowOuterBorders = False
        Me.ChromeTabcontrol2.SquareColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChromeTabcontrol2.TabIndex = 0
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.CheckBox1)
        Me.TabPage21.Controls.Add(Me.ComboBox1)
        Me.TabPage21.Controls.Add(Me.GunaLabel7)
        Me.TabPage21.Controls.Add(Me.GunaGoogleSwitch4)
        Me.TabPage21.Controls.Add(Me.GunaLabel8)
        Me.TabPage21.Controls.Add(Me.GunaLabel3)
        Me.TabPage21.Controls.Add(Me.GunaGoogleSwitch2)
        Me.TabPage21.Controls.Add(Me.GunaLabel4)
        Me.TabPage21.Controls.Add(Me.GunaLabel5)
        Me.TabPage21.Controls.Add(Me.GunaGoogleSwitch3)
        Me.TabPage21.Controls.Add(Me.GunaLabel6)
        Me.TabPage21.Controls.Add(Me.ChromeButton2)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage21.Size = New System.Drawing.Size(792, 494)
        Me.TabPage21.Text = "Lecteur"
        Me.TabPage21.UseVisualStyleBackColor = True
        Me.TabPage21.TabIndex = 0
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.CheckBox15)
        Me.TabPage22.Controls.Add(Me.ComboBox7)
        Me.TabPage22.Controls.Add(Me.GunaLabel15)
        Me.TabPage22.Controls.Add(Me.GunaGoogleSwitch9)
        Me.TabPage22.Controls.Add(Me.GunaLabel14)
        Me.TabPage22.Controls.Add(Me.GunaLabel17)
        Me.TabPage22.Controls.Add(Me.GunaGoogleSwitch10)
        Me.TabPage22.Controls.Add(Me.GunaLabel16)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(792, 494)
        Me.TabPage22.Text = "Mini lecteur"
        Me.TabPage22.UseVisualStyleBackColor = True
        Me.TabPage22.TabIndex = 1
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.CheckBox19)
        Me.TabPage23.Controls.Add(Me.ComboBox8)
        Me.TabPage23.Controls.Add(Me.GunaLabel21)
        Me.TabPage23.Controls.Add(Me.GunaGoogleSwitch12)
        Me.TabPage23.Controls.Add(Me.GunaLabel20)
        Me.TabPage23.Controls.Add(Me.GunaLabel23)
        Me.TabPage23.Controls.Add(Me.GunaGoogleSwitch13)
        Me.TabPage23.Controls.Add(Me.GunaLabel22)
        Me.TabPage23.Controls.Add(Me.GunaLabel25)
        Me.TabPage23.Controls.Add(Me.GunaGoogleSwitch14)
        Me.TabPage23.Controls.Add(Me.GunaLabel24)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(792, 494)
        Me.TabPage23.Text = "Playlist"
        Me.TabPage23.UseVisualStyleBackColor = True
        Me.TabPage23.TabIndex = 2
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.GunaLabel19)
        Me.TabPage24.Controls.Add(Me.GunaGoogleSwitch11)
        Me.TabPage24.Controls.Add(Me.GunaLabel18)
        Me.TabPage24.Controls.Add(Me.Label34)
        Me.TabPage24.Controls.Add(Me.ComboBox15)
        Me.TabPage24.Controls.Add(Me.PictureBox6)
        Me.TabPage24.Controls.Add(Me.PictureBox13)
        Me.TabPage24.Controls.Add(Me.Button45)
        Me.TabPage24.Controls.Add(Me.GunaLabel12)
        Me.TabPage24.Controls.Add(Me.ComboBox16)
        Me.TabPage24.Controls.Add(Me.Button23)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(792, 494)
        Me.TabPage24.Text = "Musique"
        Me.TabPage24.UseVisualStyleBackColor = True
        Me.TabPage24.TabIndex = 3
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.GunaLabel9)
        Me.TabPage25.Controls.Add(Me.GunaGoogleSwitch5)
        Me.TabPage25.Controls.Add(Me.GunaLabel10)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(792, 494)
        Me.TabPage25.Text = "Notifications"
        Me.TabPage25.UseVisualStyleBackColor = True
        Me.TabPage25.TabIndex = 4
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Volume au démarrage :"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox1.Location = New System.Drawing.Point(400, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'GunaLabel7
        '
        Me.GunaLabel7.AutoSize = True
        Me.GunaLabel7.ForeColor = System.Drawing.Color.White
        Me.GunaLabel7.Location = New System.Drawing.Point(20, 62)
        Me.GunaLabel7.Name = "GunaLabel7"
        Me.GunaLabel7.Text = "Afficher la liste des radios"
        Me.GunaLabel7.TabIndex = 2
        '
        'GunaGoogleSwitch4
        '
        Me.GunaGoogleSwitch4.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch4.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch4.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch4.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch4.Location = New System.Drawing.Point(400, 60)
        Me.GunaGoogleSwitch4.Name = "GunaGoogleSwitch4"
        Me.GunaGoogleSwitch4.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch4.TabIndex = 3
        '
        'GunaLabel8
        '
        Me.GunaLabel8.AutoSize = True
        Me.GunaLabel8.ForeColor = System.Drawing.Color.White
        Me.GunaLabel8.Location = New System.Drawing.Point(450, 62)
        Me.GunaLabel8.Name = "GunaLabel8"
        Me.GunaLabel8.Text = "Désactivée"
        Me.GunaLabel8.TabIndex = 4
        '
        'GunaLabel3
        '
        Me.GunaLabel3.AutoSize = True
        Me.GunaLabel3.ForeColor = System.Drawing.Color.White
        Me.GunaLabel3.Location = New System.Drawing.Point(20, 97)
        Me.GunaLabel3.Name = "GunaLabel3"
        Me.GunaLabel3.Text = "Lancer lecteur média au démarrage de Windows"
        Me.GunaLabel3.TabIndex = 5
        '
        'GunaGoogleSwitch2
        '
        Me.GunaGoogleSwitch2.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch2.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch2.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch2.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch2.Location = New System.Drawing.Point(400, 95)
        Me.GunaGoogleSwitch2.Name = "GunaGoogleSwitch2"
        Me.GunaGoogleSwitch2.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch2.TabIndex = 6
        '
        'GunaLabel4
        '
        Me.GunaLabel4.AutoSize = True
        Me.GunaLabel4.ForeColor = System.Drawing.Color.White
        Me.GunaLabel4.Location = New System.Drawing.Point(450, 97)
        Me.GunaLabel4.Name = "GunaLabel4"
        Me.GunaLabel4.Text = "Désactivée"
        Me.GunaLabel4.TabIndex = 7
        '
        'GunaLabel5
        '
        Me.GunaLabel5.AutoSize = True
        Me.GunaLabel5.ForeColor = System.Drawing.Color.White
        Me.GunaLabel5.Location = New System.Drawing.Point(20, 132)
        Me.GunaLabel5.Name = "GunaLabel5"
        Me.GunaLabel5.Text = "Confirmer avant de quitter"
        Me.GunaLabel5.TabIndex = 8
        '
        'GunaGoogleSwitch3
        '
        Me.GunaGoogleSwitch3.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch3.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch3.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch3.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch3.Location = New System.Drawing.Point(400, 130)
        Me.GunaGoogleSwitch3.Name = "GunaGoogleSwitch3"
        Me.GunaGoogleSwitch3.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch3.TabIndex = 9
        '
        'GunaLabel6
        '
        Me.GunaLabel6.AutoSize = True
        Me.GunaLabel6.ForeColor = System.Drawing.Color.White
        Me.GunaLabel6.Location = New System.Drawing.Point(450, 132)
        Me.GunaLabel6.Name = "GunaLabel6"
        Me.GunaLabel6.Text = "Désactivée"
        Me.GunaLabel6.TabIndex = 10
        '
        'ChromeButton2
        '
        Me.ChromeButton2.Location = New System.Drawing.Point(20, 180)
        Me.ChromeButton2.Name = "ChromeButton2"
        Me.ChromeButton2.Size = New System.Drawing.Size(250, 30)
        Me.ChromeButton2.Text = "Réinitialiser les paramètres"
        Me.ChromeButton2.UseVisualStyleBackColor = True
        Me.ChromeButton2.TabIndex = 11
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Text = "Volume au démarrage :"
        Me.CheckBox15.UseVisualStyleBackColor = True
        Me.CheckBox15.TabIndex = 0
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox7.Location = New System.Drawing.Point(400, 18)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox7.TabIndex = 1
        '
        'GunaLabel15
        '
        Me.GunaLabel15.AutoSize = True
        Me.GunaLabel15.Location = New System.Drawing.Point(20, 62)
        Me.GunaLabel15.Name = "GunaLabel15"
        Me.GunaLabel15.Text = "Toujours au premier plan"
        Me.GunaLabel15.TabIndex = 2
        '
        'GunaGoogleSwitch9
        '
        Me.GunaGoogleSwitch9.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch9.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch9.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch9.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch9.Location = New System.Drawing.Point(400, 60)
        Me.GunaGoogleSwitch9.Name = "GunaGoogleSwitch9"
        Me.GunaGoogleSwitch9.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch9.TabIndex = 3
        '
        'GunaLabel14
        '
        Me.GunaLabel14.AutoSize = True
        Me.GunaLabel14.Location = New System.Drawing.Point(450, 62)
        Me.GunaLabel14.Name = "GunaLabel14"
        Me.GunaLabel14.Text = "Désactivée"
        Me.GunaLabel14.TabIndex = 4
        '
        'GunaLabel17
        '
        Me.GunaLabel17.AutoSize = True
        Me.GunaLabel17.Location = New System.Drawing.Point(20, 97)
        Me.GunaLabel17.Name = "GunaLabel17"
        Me.GunaLabel17.Text = "Afficher la liste des radios"
        Me.GunaLabel17.TabIndex = 5
        '
        'GunaGoogleSwitch10
        '
        Me.GunaGoogleSwitch10.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch10.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch10.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch10.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch10.Location = New System.Drawing.Point(400, 95)
        Me.GunaGoogleSwitch10.Name = "GunaGoogleSwitch10"
        Me.GunaGoogleSwitch10.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch10.TabIndex = 6
        '
        'GunaLabel16
        '
        Me.GunaLabel16.AutoSize = True
        Me.GunaLabel16.Location = New System.Drawing.Point(450, 97)
        Me.GunaLabel16.Name = "GunaLabel16"
        Me.GunaLabel16.Text = "Désactivée"
        Me.GunaLabel16.TabIndex = 7
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Text = "Volume au démarrage :"
        Me.CheckBox19.UseVisualStyleBackColor = True
        Me.CheckBox19.TabIndex = 0
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox8.Location = New System.Drawing.Point(400, 18)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox8.TabIndex = 1
        '
        'GunaLabel21
        '
        Me.GunaLabel21.AutoSize = True
        Me.GunaLabel21.Location = New System.Drawing.Point(20, 62)
        Me.GunaLabel21.Name = "GunaLabel21"
        Me.GunaLabel21.Text = "Afficher la zone de texte"
        Me.GunaLabel21.TabIndex = 2
        '
        'GunaGoogleSwitch12
        '
        Me.GunaGoogleSwitch12.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch12.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch12.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch12.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch12.Location = New System.Drawing.Point(400, 60)
        Me.GunaGoogleSwitch12.Name = "GunaGoogleSwitch12"
        Me.GunaGoogleSwitch12.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch12.TabIndex = 3
        '
        'GunaLabel20
        '
        Me.GunaLabel20.AutoSize = True
        Me.GunaLabel20.Location = New System.Drawing.Point(450, 62)
        Me.GunaLabel20.Name = "GunaLabel20"
        Me.GunaLabel20.Text = "Désactivée"
        Me.GunaLabel20.TabIndex = 4
        '
        'GunaLabel23
        '
        Me.GunaLabel23.AutoSize = True
        Me.GunaLabel23.Location = New System.Drawing.Point(20, 97)
        Me.GunaLabel23.Name = "GunaLabel23"
        Me.GunaLabel23.Text = "Afficher la liste de lecture"
        Me.GunaLabel23.TabIndex = 5
        '
        'GunaGoogleSwitch13
        '
        Me.GunaGoogleSwitch13.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch13.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch13.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch13.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch13.Location = New System.Drawing.Point(400, 95)
        Me.GunaGoogleSwitch13.Name = "GunaGoogleSwitch13"
        Me.GunaGoogleSwitch13.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch13.TabIndex = 6
        '
        'GunaLabel22
        '
        Me.GunaLabel22.AutoSize = True
        Me.GunaLabel22.Location = New System.Drawing.Point(450, 97)
        Me.GunaLabel22.Name = "GunaLabel22"
        Me.GunaLabel22.Text = "Désactivée"
        Me.GunaLabel22.TabIndex = 7
        '
        'GunaLabel25
        '
        Me.GunaLabel25.AutoSize = True
        Me.GunaLabel25.Location = New System.Drawing.Point(20, 132)
        Me.GunaLabel25.Name = "GunaLabel25"
        Me.GunaLabel25.Text = "Toujours au premier plan"
        Me.GunaLabel25.TabIndex = 8
        '
        'GunaGoogleSwitch14
        '
        Me.GunaGoogleSwitch14.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch14.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch14.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch14.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch14.Location = New System.Drawing.Point(400, 130)
        Me.GunaGoogleSwitch14.Name = "GunaGoogleSwitch14"
        Me.GunaGoogleSwitch14.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch14.TabIndex = 9
        '
        'GunaLabel24
        '
        Me.GunaLabel24.AutoSize = True
        Me.GunaLabel24.Location = New System.Drawing.Point(450, 132)
        Me.GunaLabel24.Name = "GunaLabel24"
        Me.GunaLabel24.Text = "Désactivée"
        Me.GunaLabel24.TabIndex = 10
        '
        'GunaLabel19
        '
        Me.GunaLabel19.AutoSize = True
        Me.GunaLabel19.Location = New System.Drawing.Point(20, 22)
        Me.GunaLabel19.Name = "GunaLabel19"
        Me.GunaLabel19.Text = "Musique par défaut"
        Me.GunaLabel19.TabIndex = 0
        '
        'GunaGoogleSwitch11
        '
        Me.GunaGoogleSwitch11.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch11.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch11.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch11.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch11.Location = New System.Drawing.Point(400, 20)
        Me.GunaGoogleSwitch11.Name = "GunaGoogleSwitch11"
        Me.GunaGoogleSwitch11.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch11.TabIndex = 1
        '
        'GunaLabel18
        '
        Me.GunaLabel18.AutoSize = True
        Me.GunaLabel18.Location = New System.Drawing.Point(450, 22)
        Me.GunaLabel18.Name = "GunaLabel18"
        Me.GunaLabel18.Text = "Désactivée"
        Me.GunaLabel18.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(20, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Image de la musique :"
        Me.Label34.TabIndex = 3
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(200, 60)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox15.TabIndex = 4
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(470, 60)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(120, 90)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        Me.PictureBox6.TabIndex = 5
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(600, 60)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(120, 90)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        Me.PictureBox13.TabIndex = 6
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(600, 155)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(120, 27)
        Me.Button45.Text = "Button45"
        Me.Button45.UseVisualStyleBackColor = True
        Me.Button45.TabIndex = 7
        '
        'GunaLabel12
        '
        Me.GunaLabel12.AutoSize = True
        Me.GunaLabel12.Location = New System.Drawing.Point(20, 192)
        Me.GunaLabel12.Name = "GunaLabel12"
        Me.GunaLabel12.Text = "Effet :"
        Me.GunaLabel12.TabIndex = 8
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(200, 190)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox16.TabIndex = 9
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(200, 220)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(250, 27)
        Me.Button23.Text = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        Me.Button23.TabIndex = 10
        '
        'GunaLabel9
        '
        Me.GunaLabel9.AutoSize = True
        Me.GunaLabel9.Location = New System.Drawing.Point(20, 22)
        Me.GunaLabel9.Name = "GunaLabel9"
        Me.GunaLabel9.Text = "Afficher les notifications"
        Me.GunaLabel9.TabIndex = 0
        '
        'GunaGoogleSwitch5
        '
        Me.GunaGoogleSwitch5.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch5.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch5.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch5.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch5.Location = New System.Drawing.Point(400, 20)
        Me.GunaGoogleSwitch5.Name = "GunaGoogleSwitch5"
        Me.GunaGoogleSwitch5.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch5.TabIndex = 1
        '
        'GunaLabel10
        '
        Me.GunaLabel10.AutoSize = True
        Me.GunaLabel10.Location = New System.Drawing.Point(450, 22)
        Me.GunaLabel10.Name = "GunaLabel10"
        Me.GunaLabel10.Text = "Désactivée"
        Me.GunaLabel10.TabIndex = 2
        '
        'ChromeTabcontrol3
        '
        Me.ChromeTabcontrol3.Controls.Add(Me.TabPage26)
        Me.ChromeTabcontrol3.Controls.Add(Me.TabPage27)
        Me.ChromeTabcontrol3.Controls.Add(Me.TabPage28)
        Me.ChromeTabcontrol3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChromeTabcontrol3.Name = "ChromeTabcontrol3"
        Me.ChromeTabcontrol3.SelectedIndex = 0
        Me.ChromeTabcontrol3.ShowOuterBorders = False
        Me.ChromeTabcontrol3.SquareColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChromeTabcontrol3.TabIndex = 0
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.Label2)
        Me.TabPage26.Controls.Add(Me.ComboBox3)
        Me.TabPage26.Controls.Add(Me.Label35)
        Me.TabPage26.Controls.Add(Me.PictureBox7)
        Me.TabPage26.Controls.Add(Me.PictureBox8)
        Me.TabPage26.Controls.Add(Me.PictureBox9)
        Me.TabPage26.Controls.Add(Me.PictureBox10)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage26.Size = New System.Drawing.Size(792, 494)
        Me.TabPage26.Text = "Apparence"
        Me.TabPage26.UseVisualStyleBackColor = True
        Me.TabPage26.TabIndex = 0
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.GunaLabel1)
        Me.TabPage27.Controls.Add(Me.GunaGoogleSwitch1)
        Me.TabPage27.Controls.Add(Me.GunaLabel2)
        Me.TabPage27.Controls.Add(Me.GunaLabel27)
        Me.TabPage27.Controls.Add(Me.GunaGoogleSwitch15)
        Me.TabPage27.Controls.Add(Me.GunaLabel26)
        Me.TabPage27.Controls.Add(Me.GunaLabel28)
        Me.TabPage27.Controls.Add(Me.ComboBox19)
        Me.TabPage27.Controls.Add(Me.ChromeButton1)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage27.Size = New System.Drawing.Size(792, 494)
        Me.TabPage27.Text = "Mises à jour"
        Me.TabPage27.UseVisualStyleBackColor = True
        Me.TabPage27.TabIndex = 1
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.PictureBox11)
        Me.TabPage28.Controls.Add(Me.PictureBox12)
        Me.TabPage28.Controls.Add(Me.Button44)
        Me.TabPage28.Controls.Add(Me.Label59)
        Me.TabPage28.Controls.Add(Me.Label60)
        Me.TabPage28.Controls.Add(Me.GunaGoogleSwitch16)
        Me.TabPage28.Controls.Add(Me.Label61)
        Me.TabPage28.Controls.Add(Me.Button46)
        Me.TabPage28.Controls.Add(Me.Button47)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage28.Size = New System.Drawing.Size(792, 494)
        Me.TabPage28.Text = "Autres"
        Me.TabPage28.UseVisualStyleBackColor = True
        Me.TabPage28.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Thème :"
        Me.Label2.TabIndex = 0
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Clair", "Sombre"})
        Me.ComboBox3.Location = New System.Drawing.Point(200, 20)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox3.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Couleur :"
        Me.Label35.TabIndex = 2
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Location = New System.Drawing.Point(200, 62)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.TabIndex = 3
        '
        'PictureBox8
        '
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Location = New System.Drawing.Point(250, 62)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.TabIndex = 4
        '
        'PictureBox9
        '
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Location = New System.Drawing.Point(300, 62)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.TabIndex = 5
        '
        'PictureBox10
        '
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.Location = New System.Drawing.Point(350, 62)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.TabIndex = 6
        '
        'GunaLabel1
        '
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Location = New System.Drawing.Point(20, 22)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Text = "Rechercher les mises à jour au démarrage"
        Me.GunaLabel1.TabIndex = 0
        '
        'GunaGoogleSwitch1
        '
        Me.GunaGoogleSwitch1.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch1.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch1.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch1.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch1.Location = New System.Drawing.Point(400, 20)
        Me.GunaGoogleSwitch1.Name = "GunaGoogleSwitch1"
        Me.GunaGoogleSwitch1.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch1.TabIndex = 1
        '
        'GunaLabel2
        '
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.Location = New System.Drawing.Point(450, 22)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Text = "Désactivée"
        Me.GunaLabel2.TabIndex = 2
        '
        'GunaLabel27
        '
        Me.GunaLabel27.AutoSize = True
        Me.GunaLabel27.Location = New System.Drawing.Point(20, 57)
        Me.GunaLabel27.Name = "GunaLabel27"
        Me.GunaLabel27.Text = "Installer les mises à jour automatiquement"
        Me.GunaLabel27.TabIndex = 3
        '
        'GunaGoogleSwitch15
        '
        Me.GunaGoogleSwitch15.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch15.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch15.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch15.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch15.Location = New System.Drawing.Point(400, 55)
        Me.GunaGoogleSwitch15.Name = "GunaGoogleSwitch15"
        Me.GunaGoogleSwitch15.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch15.TabIndex = 4
        '
        'GunaLabel26
        '
        Me.GunaLabel26.AutoSize = True
        Me.GunaLabel26.Location = New System.Drawing.Point(450, 57)
        Me.GunaLabel26.Name = "GunaLabel26"
        Me.GunaLabel26.Text = "Désactivée"
        Me.GunaLabel26.TabIndex = 5
        '
        'GunaLabel28
        '
        Me.GunaLabel28.AutoSize = True
        Me.GunaLabel28.Location = New System.Drawing.Point(20, 97)
        Me.GunaLabel28.Name = "GunaLabel28"
        Me.GunaLabel28.Text = "Canal de mise à jour :"
        Me.GunaLabel28.TabIndex = 6
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"Stable", "Bêta"})
        Me.ComboBox19.Location = New System.Drawing.Point(400, 95)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox19.TabIndex = 7
        '
        'ChromeButton1
        '
        Me.ChromeButton1.Location = New System.Drawing.Point(20, 135)
        Me.ChromeButton1.Name = "ChromeButton1"
        Me.ChromeButton1.Size = New System.Drawing.Size(250, 30)
        Me.ChromeButton1.Text = "Rechercher une mise à jour"
        Me.ChromeButton1.UseVisualStyleBackColor = True
        Me.ChromeButton1.TabIndex = 8
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(20, 20)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(120, 90)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.TabIndex = 0
        '
        'PictureBox12
        '
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.Location = New System.Drawing.Point(150, 20)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.TabIndex = 1
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(20, 120)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(170, 27)
        Me.Button44.Text = "Button44"
        Me.Button44.UseVisualStyleBackColor = True
        Me.Button44.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(20, 172)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "Label59"
        Me.Label59.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(20, 202)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Label60"
        Me.Label60.TabIndex = 4
        '
        'GunaGoogleSwitch16
        '
        Me.GunaGoogleSwitch16.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch16.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch16.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch16.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch16.Location = New System.Drawing.Point(400, 200)
        Me.GunaGoogleSwitch16.Name = "GunaGoogleSwitch16"
        Me.GunaGoogleSwitch16.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch16.TabIndex = 5
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(450, 202)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Désactivée"
        Me.Label61.TabIndex = 6
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(20, 240)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(170, 27)
        Me.Button46.Text = "Button46"
        Me.Button46.UseVisualStyleBackColor = True
        Me.Button46.TabIndex = 7
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(200, 240)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(170, 27)
        Me.Button47.Text = "Button47"
        Me.Button47.UseVisualStyleBackColor = True
        Me.Button47.TabIndex = 8
        '
        'ListBox1
        '
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(20, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(500, 355)
        Me.ListBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(540, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(200, 27)
        Me.Button1.Text = "Lire"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.TabIndex = 1
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(540, 55)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(200, 27)
        Me.Button5.Text = "Supprimer"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(540, 90)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(200, 27)
        Me.Button3.Text = "Tout supprimer"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(540, 130)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(200, 20)
        Me.TextBox3.Visible = False
        Me.TextBox3.TabIndex = 4
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(20, 20)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(600, 355)
        Me.ListBox2.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(640, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(140, 27)
        Me.Button4.Text = "Effacer l'historique"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Nom de la radio :"
        Me.Label4.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(200, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "URL / Flux :"
        Me.Label5.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(200, 55)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(300, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(20, 90)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(230, 27)
        Me.Button7.Text = "Tester la radio"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.TabIndex = 4
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(270, 90)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(230, 27)
        Me.Button8.Text = "Ajouter la radio"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(400, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.TabIndex = 7
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(510, 125)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(10, 10)
        Me.AxWindowsMediaPlayer1.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Modifier une radio :"
        Me.Label9.TabIndex = 9
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(200, 180)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox6.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 215)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Location = New System.Drawing.Point(20, 245)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.TabIndex = 12
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(20, 275)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(230, 27)
        Me.Button9.Text = "Modifier l'URL / le flux"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.TabIndex = 13
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(270, 275)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(230, 27)
        Me.Button10.Text = "Supprimer la radio"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 332)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Mes radios :"
        Me.Label8.TabIndex = 15
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(200, 330)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox5.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Marqueur :"
        Me.Label1.TabIndex = 0
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(200, 20)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox9.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(20, 55)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(230, 27)
        Me.Button2.Text = "Supprimer le marqueur"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.TabIndex = 2
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(270, 55)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(230, 27)
        Me.Button24.Text = "Supprimer tous les marqueurs"
        Me.Button24.UseVisualStyleBackColor = True
        Me.Button24.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Me rappeler à partir de :"
        Me.Label19.TabIndex = 4
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"3 marqueur", "5 marqueur", "10 marqueur", "15 marqueur", "20 marqueur", "25 marqueur", "30 marqueur", "35 marqueur", "40 marqueur", "45 marqueur", "50 marqueur", "55 marqueur", "60 marqueur"})
        Me.ComboBox18.Location = New System.Drawing.Point(200, 110)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox18.TabIndex = 5
        '
        'GunaLabel11
        '
        Me.GunaLabel11.AutoSize = True
        Me.GunaLabel11.Location = New System.Drawing.Point(20, 162)
        Me.GunaLabel11.Name = "GunaLabel11"
        Me.GunaLabel11.Text = "Marqueur automatique"
        Me.GunaLabel11.TabIndex = 6
        '
        'GunaGoogleSwitch8
        '
        Me.GunaGoogleSwitch8.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch8.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch8.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch8.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch8.Location = New System.Drawing.Point(400, 160)
        Me.GunaGoogleSwitch8.Name = "GunaGoogleSwitch8"
        Me.GunaGoogleSwitch8.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch8.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 197)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Toutes les :"
        Me.Label33.TabIndex = 8
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Enabled = False
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"1 minute", "3 minute", "5 minute", "10 minute", "15 minute", "20 minute", "25 minute", "30 minute", "35 minute", "40 minute", "45 minute", "50 minute", "55 minute", "1 heurs "})
        Me.ComboBox14.Location = New System.Drawing.Point(200, 195)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox14.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Compte lecteur média"
        Me.Label14.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.CheckBox24)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Location = New System.Drawing.Point(20, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(740, 420)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Button13)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.TextBox9)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.TextBox10)
        Me.Panel2.Controls.Add(Me.TextBox11)
        Me.Panel2.Controls.Add(Me.TextBox12)
        Me.Panel2.Controls.Add(Me.ComboBox10)
        Me.Panel2.Controls.Add(Me.ComboBox11)
        Me.Panel2.Controls.Add(Me.ComboBox12)
        Me.Panel2.Controls.Add(Me.ComboBox13)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.Button14)
        Me.Panel2.Controls.Add(Me.Button15)
        Me.Panel2.Controls.Add(Me.Button16)
        Me.Panel2.Controls.Add(Me.Button17)
        Me.Panel2.Controls.Add(Me.Button18)
        Me.Panel2.Controls.Add(Me.Button19)
        Me.Panel2.Controls.Add(Me.Button20)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.GunaGoogleSwitch6)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.GunaGoogleSwitch7)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.ListBox3)
        Me.Panel2.Controls.Add(Me.Button21)
        Me.Panel2.Controls.Add(Me.ListBox4)
        Me.Panel2.Controls.Add(Me.Button22)
        Me.Panel2.Location = New System.Drawing.Point(20, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 420)
        Me.Panel2.Visible = False
        Me.Panel2.TabIndex = 2
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(700, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        Me.PictureBox4.TabIndex = 3
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(660, 10)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Nom d'utilisateur :"
        Me.Label17.TabIndex = 0
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(200, 10)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(250, 20)
        Me.TextBox7.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Mot de passe :"
        Me.Label18.TabIndex = 2
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(200, 45)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(250, 20)
        Me.TextBox8.UseSystemPasswordChar = True
        Me.TextBox8.TabIndex = 3
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(10, 80)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(440, 27)
        Me.Button11.Text = "Connection"
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.TabIndex = 4
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(10, 115)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(440, 27)
        Me.Button12.Text = "Créer un compte"
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.TabIndex = 5
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(10, 150)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Mot de passe oublié"
        Me.LinkLabel2.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 185)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Inscription"
        Me.Label16.Visible = False
        Me.Label16.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Nom d'utilisateur :"
        Me.Label12.Visible = False
        Me.Label12.TabIndex = 8
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(200, 210)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(250, 20)
        Me.TextBox4.Visible = False
        Me.TextBox4.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 247)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Mot de passe :"
        Me.Label13.Visible = False
        Me.Label13.TabIndex = 10
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(200, 245)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(250, 20)
        Me.TextBox5.UseSystemPasswordChar = True
        Me.TextBox5.Visible = False
        Me.TextBox5.TabIndex = 11
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 282)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Adresse mail :"
        Me.Label15.Visible = False
        Me.Label15.TabIndex = 12
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(200, 280)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(250, 20)
        Me.TextBox6.Visible = False
        Me.TextBox6.TabIndex = 13
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(10, 315)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Text = "J'accepte les"
        Me.CheckBox24.UseVisualStyleBackColor = True
        Me.CheckBox24.Visible = False
        Me.CheckBox24.TabIndex = 14
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(120, 316)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "conditions d'utilisation"
        Me.LinkLabel1.Visible = False
        Me.LinkLabel1.TabIndex = 15
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(10, 345)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(440, 27)
        Me.Button6.Text = "Créer le compte"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        Me.Button6.TabIndex = 16
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(10, 380)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "LinkLabel3"
        Me.LinkLabel3.Visible = False
        Me.LinkLabel3.TabIndex = 17
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(130, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Compte :"
        Me.Label20.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(220, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Label21"
        Me.Label21.TabIndex = 2
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(540, 10)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(190, 27)
        Me.Button13.Text = "Se déconnecter"
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(130, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Label22"
        Me.Label22.TabIndex = 4
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(260, 40)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(260, 20)
        Me.TextBox9.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(130, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Label23"
        Me.Label23.TabIndex = 6
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(260, 70)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(260, 20)
        Me.TextBox10.TabIndex = 7
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(260, 100)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(260, 20)
        Me.TextBox11.TabIndex = 8
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(260, 130)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(260, 20)
        Me.TextBox12.TabIndex = 9
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(260, 160)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox10.TabIndex = 10
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(350, 160)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox11.TabIndex = 11
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(440, 160)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox12.TabIndex = 12
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(530, 160)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox13.TabIndex = 13
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(10, 120)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.TabIndex = 14
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(50, 120)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.TabIndex = 15
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(540, 40)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(190, 27)
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.TabIndex = 16
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(540, 70)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(190, 27)
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        Me.Button15.TabIndex = 17
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(540, 100)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(190, 27)
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        Me.Button16.TabIndex = 18
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(540, 130)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(190, 27)
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.TabIndex = 19
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(10, 195)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(170, 27)
        Me.Button18.Text = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        Me.Button18.TabIndex = 20
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(190, 195)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(170, 27)
        Me.Button19.Text = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        Me.Button19.TabIndex = 21
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(370, 195)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(170, 27)
        Me.Button20.Text = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button20.TabIndex = 22
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 237)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Synchroniser l'historique"
        Me.Label28.TabIndex = 23
        '
        'GunaGoogleSwitch6
        '
        Me.GunaGoogleSwitch6.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch6.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch6.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch6.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch6.Location = New System.Drawing.Point(400, 235)
        Me.GunaGoogleSwitch6.Name = "GunaGoogleSwitch6"
        Me.GunaGoogleSwitch6.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch6.TabIndex = 24
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(450, 237)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Désactivée"
        Me.Label29.TabIndex = 25
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 267)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Label30"
        Me.Label30.TabIndex = 26
        '
        'GunaGoogleSwitch7
        '
        Me.GunaGoogleSwitch7.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch7.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch7.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch7.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch7.Location = New System.Drawing.Point(400, 265)
        Me.GunaGoogleSwitch7.Name = "GunaGoogleSwitch7"
        Me.GunaGoogleSwitch7.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch7.TabIndex = 27
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(450, 267)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Désactivée"
        Me.Label31.TabIndex = 28
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 297)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Label32"
        Me.Label32.TabIndex = 29
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(130, 102)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Label25"
        Me.Label25.TabIndex = 30
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(130, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Label26"
        Me.Label26.TabIndex = 31
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(130, 162)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Label27"
        Me.Label27.TabIndex = 32
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(10, 320)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(250, 69)
        Me.ListBox3.TabIndex = 33
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(10, 390)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(250, 27)
        Me.Button21.Text = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        Me.Button21.TabIndex = 34
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(280, 320)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(250, 69)
        Me.ListBox4.TabIndex = 35
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(280, 390)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(250, 27)
        Me.Button22.Text = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        Me.Button22.TabIndex = 36
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "À la fin du téléchargement d'une série :"
        Me.Label24.TabIndex = 0
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"Ne rien faire", "Effet sonore", "Verrouiller la session", "Fermer la session", "Mettre en veille prolonger", "Arrêter l'ordinateur"})
        Me.ComboBox17.Location = New System.Drawing.Point(400, 20)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox17.TabIndex = 1
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(20, 62)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Séries"
        Me.Label62.TabIndex = 2
        '
        'GunaGoogleSwitch17
        '
        Me.GunaGoogleSwitch17.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch17.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch17.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch17.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch17.Location = New System.Drawing.Point(400, 60)
        Me.GunaGoogleSwitch17.Name = "GunaGoogleSwitch17"
        Me.GunaGoogleSwitch17.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch17.TabIndex = 3
        '
        'GunaLabel13
        '
        Me.GunaLabel13.AutoSize = True
        Me.GunaLabel13.Location = New System.Drawing.Point(450, 62)
        Me.GunaLabel13.Name = "GunaLabel13"
        Me.GunaLabel13.Text = "Désactivée"
        Me.GunaLabel13.TabIndex = 4
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(20, 97)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Films"
        Me.Label63.TabIndex = 5
        '
        'GunaGoogleSwitch18
        '
        Me.GunaGoogleSwitch18.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch18.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch18.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch18.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch18.Location = New System.Drawing.Point(400, 95)
        Me.GunaGoogleSwitch18.Name = "GunaGoogleSwitch18"
        Me.GunaGoogleSwitch18.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch18.TabIndex = 6
        '
        'GunaLabel29
        '
        Me.GunaLabel29.AutoSize = True
        Me.GunaLabel29.Location = New System.Drawing.Point(450, 97)
        Me.GunaLabel29.Name = "GunaLabel29"
        Me.GunaLabel29.Text = "Désactivée"
        Me.GunaLabel29.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(20, 132)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Label64"
        Me.Label64.TabIndex = 8
        '
        'GunaGoogleSwitch19
        '
        Me.GunaGoogleSwitch19.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaGoogleSwitch19.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaGoogleSwitch19.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GunaGoogleSwitch19.FillColor = System.Drawing.Color.White
        Me.GunaGoogleSwitch19.Location = New System.Drawing.Point(400, 130)
        Me.GunaGoogleSwitch19.Name = "GunaGoogleSwitch19"
        Me.GunaGoogleSwitch19.Size = New System.Drawing.Size(37, 22)
        Me.GunaGoogleSwitch19.TabIndex = 9
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(450, 132)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Désactivée"
        Me.Label65.TabIndex = 10
        '
        'GunaLabel30
        '
        Me.GunaLabel30.AutoSize = True
        Me.GunaLabel30.Location = New System.Drawing.Point(20, 182)
        Me.GunaLabel30.Name = "GunaLabel30"
        Me.GunaLabel30.Text = "Arrêt automatique :"
        Me.GunaLabel30.TabIndex = 11
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"Désactivée", "1 heurs", "2 heurs", "3 heurs", "4 heurs", "5 heurs", "6 heurs", "7 heurs", "8 heurs", "9 heurs", "10 heurs"})
        Me.ComboBox20.Location = New System.Drawing.Point(400, 180)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox20.TabIndex = 12
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(560, 178)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(120, 27)
        Me.Button48.Text = "Enregistrer"
        Me.Button48.UseVisualStyleBackColor = True
        Me.Button48.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "À la fin de l'arrêt automatique :"
        Me.Label3.TabIndex = 14
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Ne rien faire", "Effet sonore", "Verrouiller la session", "Fermer la session", "Mettre en veille prolonger", "Arrêter l'ordinateur"})
        Me.ComboBox4.Location = New System.Drawing.Point(400, 220)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox4.TabIndex = 15
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(20, 255)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Text = "Fin du programme / pc"
        Me.CheckBox13.UseVisualStyleBackColor = True
        Me.CheckBox13.TabIndex = 16
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(20, 20)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(300, 27)
        Me.Button42.Text = "Activer"
        Me.Button42.UseVisualStyleBackColor = True
        Me.Button42.TabIndex = 0
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(20, 55)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(300, 27)
        Me.Button43.Text = "Options du contrôle parental"
        Me.Button43.UseVisualStyleBackColor = True
        Me.Button43.TabIndex = 1
        '
        'ChromeTabcontrol4
        '
        Me.ChromeTabcontrol4.Controls.Add(Me.TabPage3)
        Me.ChromeTabcontrol4.Controls.Add(Me.TabPage4)
        Me.ChromeTabcontrol4.Controls.Add(Me.TabPage5)
        Me.ChromeTabcontrol4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChromeTabcontrol4.Name = "ChromeTabcontrol4"
        Me.ChromeTabcontrol4.SelectedIndex = 0
        Me.ChromeTabcontrol4.ShowOuterBorders = False
        Me.ChromeTabcontrol4.SquareColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChromeTabcontrol4.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button25)
        Me.TabPage3.Controls.Add(Me.Button26)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(792, 494)
        Me.TabPage3.Text = "Sauvegarde automatique"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ListBox5)
        Me.TabPage4.Controls.Add(Me.Button27)
        Me.TabPage4.Controls.Add(Me.Button28)
        Me.TabPage4.Controls.Add(Me.Button29)
        Me.TabPage4.Controls.Add(Me.Button30)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(792, 494)
        Me.TabPage4.Text = "Mes sauvegardes"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button31)
        Me.TabPage5.Controls.Add(Me.ChromeTabcontrol5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(792, 494)
        Me.TabPage5.Text = "Exportation"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabPage5.TabIndex = 2
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(20, 20)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(260, 27)
        Me.Button25.Text = "Programmer une sauvegarde"
        Me.Button25.UseVisualStyleBackColor = True
        Me.Button25.TabIndex = 0
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(300, 20)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(160, 27)
        Me.Button26.Text = "Désactiver"
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(20, 65)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Label37"
        Me.Label37.Visible = False
        Me.Label37.TabIndex = 2
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 90)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        Me.Label38.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(20, 115)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Label40"
        Me.Label40.Visible = False
        Me.Label40.TabIndex = 4
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(20, 150)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Label41"
        Me.Label41.TabIndex = 5
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(20, 20)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(500, 355)
        Me.ListBox5.TabIndex = 0
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(540, 20)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(220, 27)
        Me.Button27.Text = "Sauvegarder maintenant"
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button27.TabIndex = 1
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(540, 55)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(220, 27)
        Me.Button28.Text = "Restaurer"
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button28.TabIndex = 2
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(540, 90)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(220, 27)
        Me.Button29.Text = "Supprimer"
        Me.Button29.UseVisualStyleBackColor = True
        Me.Button29.TabIndex = 3
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(540, 125)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(220, 27)
        Me.Button30.Text = "Exporter"
        Me.Button30.UseVisualStyleBackColor = True
        Me.Button30.TabIndex = 4
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(10, 8)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(220, 27)
        Me.Button31.Text = "Supprimer l'exportation"
        Me.Button31.UseVisualStyleBackColor = True
        Me.Button31.TabIndex = 0
        '
        'ChromeTabcontrol5
        '
        Me.ChromeTabcontrol5.Controls.Add(Me.TabPage7)
        Me.ChromeTabcontrol5.Controls.Add(Me.TabPage8)
        Me.ChromeTabcontrol5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChromeTabcontrol5.Location = New System.Drawing.Point(3, 40)
        Me.ChromeTabcontrol5.Name = "ChromeTabcontrol5"
        Me.ChromeTabcontrol5.SelectedIndex = 0
        Me.ChromeTabcontrol5.ShowOuterBorders = False
        Me.ChromeTabcontrol5.Size = New System.Drawing.Size(786, 450)
        Me.ChromeTabcontrol5.SquareColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChromeTabcontrol5.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label36)
        Me.TabPage7.Controls.Add(Me.ComboBox2)
        Me.TabPage7.Controls.Add(Me.CheckBox2)
        Me.TabPage7.Controls.Add(Me.CheckBox4)
        Me.TabPage7.Controls.Add(Me.CheckBox5)
        Me.TabPage7.Controls.Add(Me.CheckBox6)
        Me.TabPage7.Controls.Add(Me.CheckBox14)
        Me.TabPage7.Controls.Add(Me.CheckBox16)
        Me.TabPage7.Controls.Add(Me.CheckBox17)
        Me.TabPage7.Controls.Add(Me.CheckBox18)
        Me.TabPage7.Controls.Add(Me.CheckBox20)
        Me.TabPage7.Controls.Add(Me.CheckBox21)
        Me.TabPage7.Controls.Add(Me.CheckBox22)
        Me.TabPage7.Controls.Add(Me.CheckBox25)
        Me.TabPage7.Controls.Add(Me.CheckBox26)
        Me.TabPage7.Controls.Add(Me.Button32)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(792, 494)
        Me.TabPage7.Text = "Exporter"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TabPage7.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.ListBox6)
        Me.TabPage8.Controls.Add(Me.Button33)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(792, 494)
        Me.TabPage8.Text = "Mes exportations"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.TabPage8.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(20, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Exporter :"
        Me.Label36.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Tout le lecteur média", "Une partie du lecteur média"})
        Me.ComboBox2.Location = New System.Drawing.Point(200, 20)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(20, 60)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Favoris"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.TabIndex = 2
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(220, 60)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "Radios"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.TabIndex = 3
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(420, 60)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "Marqueurs"
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.TabIndex = 4
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(20, 90)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "Playlists"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.TabIndex = 5
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(220, 90)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Text = "Historique"
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.CheckBox14.TabIndex = 6
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(420, 90)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Text = "Thèmes"
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.CheckBox16.TabIndex = 7
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(20, 120)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Text = "Films"
        Me.CheckBox17.UseVisualStyleBackColor = True
        Me.CheckBox17.TabIndex = 8
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(220, 120)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Text = "Séries"
        Me.CheckBox18.UseVisualStyleBackColor = True
        Me.CheckBox18.TabIndex = 9
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(420, 120)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Text = "Musiques"
        Me.CheckBox20.UseVisualStyleBackColor = True
        Me.CheckBox20.TabIndex = 10
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(20, 150)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Text = "Dictées"
        Me.CheckBox21.UseVisualStyleBackColor = True
        Me.CheckBox21.TabIndex = 11
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(220, 150)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Text = "Profils"
        Me.CheckBox22.UseVisualStyleBackColor = True
        Me.CheckBox22.TabIndex = 12
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(420, 150)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Text = "Contrôle parental"
        Me.CheckBox25.UseVisualStyleBackColor = True
        Me.CheckBox25.TabIndex = 13
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(20, 180)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Text = "Paramètres"
        Me.CheckBox26.UseVisualStyleBackColor = True
        Me.CheckBox26.TabIndex = 14
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(20, 220)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(250, 27)
        Me.Button32.Text = "Exporter"
        Me.Button32.UseVisualStyleBackColor = True
        Me.Button32.TabIndex = 15
        '
        'ListBox6
        '
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.Location = New System.Drawing.Point(20, 20)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(500, 355)
        Me.ListBox6.TabIndex = 0
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(540, 20)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(220, 27)
        Me.Button33.Text = "Restaurer"
        Me.Button33.UseVisualStyleBackColor = True
        Me.Button33.TabIndex = 1
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label49)
        Me.Panel20.Controls.Add(Me.CircularProgressBar1)
        Me.Panel20.Controls.Add(Me.Label50)
        Me.Panel20.Controls.Add(Me.Label48)
        Me.Panel20.Controls.Add(Me.CircularProgressBar3)
        Me.Panel20.Controls.Add(Me.Label53)
        Me.Panel20.Controls.Add(Me.Label39)
        Me.Panel20.Controls.Add(Me.CircularProgressBar4)
        Me.Panel20.Controls.Add(Me.Label51)
        Me.Panel20.Controls.Add(Me.Label44)
        Me.Panel20.Controls.Add(Me.CircularProgressBar5)
        Me.Panel20.Controls.Add(Me.Label54)
        Me.Panel20.Controls.Add(Me.Label45)
        Me.Panel20.Controls.Add(Me.CircularProgressBar6)
        Me.Panel20.Controls.Add(Me.Label55)
        Me.Panel20.Controls.Add(Me.Label46)
        Me.Panel20.Controls.Add(Me.CircularProgressBar7)
        Me.Panel20.Controls.Add(Me.Label56)
        Me.Panel20.Controls.Add(Me.Label47)
        Me.Panel20.Controls.Add(Me.CircularProgressBar8)
        Me.Panel20.Controls.Add(Me.Label58)
        Me.Panel20.Controls.Add(Me.Label57)
        Me.Panel20.Controls.Add(Me.CircularProgressBar2)
        Me.Panel20.Controls.Add(Me.Label52)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Name = "Panel20"
        Me.Panel20.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 15)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Label49"
        Me.Label49.TabIndex = 0
        '
        'CircularProgressBar1
        '
        Me.CircularProgressBar1.Location = New System.Drawing.Point(20, 50)
        Me.CircularProgressBar1.Name = "CircularProgressBar1"
        Me.CircularProgressBar1.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar1.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar1.Text = "0%"
        Me.CircularProgressBar1.Value = 0
        Me.CircularProgressBar1.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(20, 165)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Sauvegardes"
        Me.Label50.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(20, 190)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Label48"
        Me.Label48.TabIndex = 3
        '
        'CircularProgressBar3
        '
        Me.CircularProgressBar3.Location = New System.Drawing.Point(210, 50)
        Me.CircularProgressBar3.Name = "CircularProgressBar3"
        Me.CircularProgressBar3.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar3.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar3.Text = "0%"
        Me.CircularProgressBar3.Value = 0
        Me.CircularProgressBar3.TabIndex = 4
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(210, 165)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Lecteur média"
        Me.Label53.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(210, 190)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Label39"
        Me.Label39.TabIndex = 6
        '
        'CircularProgressBar4
        '
        Me.CircularProgressBar4.Location = New System.Drawing.Point(400, 50)
        Me.CircularProgressBar4.Name = "CircularProgressBar4"
        Me.CircularProgressBar4.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar4.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar4.Text = "0%"
        Me.CircularProgressBar4.Value = 0
        Me.CircularProgressBar4.TabIndex = 7
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(400, 165)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Films"
        Me.Label51.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(400, 190)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Label44"
        Me.Label44.TabIndex = 9
        '
        'CircularProgressBar5
        '
        Me.CircularProgressBar5.Location = New System.Drawing.Point(590, 50)
        Me.CircularProgressBar5.Name = "CircularProgressBar5"
        Me.CircularProgressBar5.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar5.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar5.Text = "0%"
        Me.CircularProgressBar5.Value = 0
        Me.CircularProgressBar5.TabIndex = 10
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(590, 165)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Séries"
        Me.Label54.TabIndex = 11
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(590, 190)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Label45"
        Me.Label45.TabIndex = 12
        '
        'CircularProgressBar6
        '
        Me.CircularProgressBar6.Location = New System.Drawing.Point(20, 260)
        Me.CircularProgressBar6.Name = "CircularProgressBar6"
        Me.CircularProgressBar6.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar6.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar6.Text = "0%"
        Me.CircularProgressBar6.Value = 0
        Me.CircularProgressBar6.TabIndex = 13
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(20, 375)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Playlists"
        Me.Label55.TabIndex = 14
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(20, 400)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Label46"
        Me.Label46.TabIndex = 15
        '
        'CircularProgressBar7
        '
        Me.CircularProgressBar7.Location = New System.Drawing.Point(210, 260)
        Me.CircularProgressBar7.Name = "CircularProgressBar7"
        Me.CircularProgressBar7.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar7.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar7.Text = "0%"
        Me.CircularProgressBar7.Value = 0
        Me.CircularProgressBar7.TabIndex = 16
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(210, 375)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Dictées"
        Me.Label56.TabIndex = 17
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(210, 400)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Label47"
        Me.Label47.TabIndex = 18
        '
        'CircularProgressBar8
        '
        Me.CircularProgressBar8.Location = New System.Drawing.Point(400, 260)
        Me.CircularProgressBar8.Name = "CircularProgressBar8"
        Me.CircularProgressBar8.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar8.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar8.Text = "0%"
        Me.CircularProgressBar8.Value = 0
        Me.CircularProgressBar8.TabIndex = 19
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(400, 375)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "Espace restant"
        Me.Label58.TabIndex = 20
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(400, 400)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Label57"
        Me.Label57.TabIndex = 21
        '
        'CircularProgressBar2
        '
        Me.CircularProgressBar2.Location = New System.Drawing.Point(590, 260)
        Me.CircularProgressBar2.Name = "CircularProgressBar2"
        Me.CircularProgressBar2.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CircularProgressBar2.Size = New System.Drawing.Size(110, 110)
        Me.CircularProgressBar2.Text = "0%"
        Me.CircularProgressBar2.Value = 0
        Me.CircularProgressBar2.TabIndex = 22
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(590, 375)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Label52"
        Me.Label52.TabIndex = 23
        '
        'ChromeTabcontrol6
        '
        Me.ChromeTabcontrol6.Controls.Add(Me.TabPage11)
        Me.ChromeTabcontrol6.Controls.Add(Me.TabPage12)
        Me.ChromeTabcontrol6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChromeTabcontrol6.Name = "ChromeTabcontrol6"
        Me.ChromeTabcontrol6.SelectedIndex = 0
        Me.ChromeTabcontrol6.ShowOuterBorders = False
        Me.ChromeTabcontrol6.SquareColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChromeTabcontrol6.TabIndex = 0
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.GunaCirclePictureBox1)
        Me.TabPage11.Controls.Add(Me.Label42)
        Me.TabPage11.Controls.Add(Me.TextBox13)
        Me.TabPage11.Controls.Add(Me.Button34)
        Me.TabPage11.Controls.Add(Me.Button35)
        Me.TabPage11.Controls.Add(Me.Panel21)
        Me.TabPage11.Controls.Add(Me.Button40)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(792, 494)
        Me.TabPage11.Text = "Mon profil"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.TabPage11.TabIndex = 0
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label43)
        Me.TabPage12.Controls.Add(Me.Button36)
        Me.TabPage12.Controls.Add(Me.Button37)
        Me.TabPage12.Controls.Add(Me.Button41)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(792, 494)
        Me.TabPage12.Text = "Gérer les profils"
        Me.TabPage12.UseVisualStyleBackColor = True
        Me.TabPage12.TabIndex = 1
        '
        'GunaCirclePictureBox1
        '
        Me.GunaCirclePictureBox1.BaseColor = System.Drawing.Color.White
        Me.GunaCirclePictureBox1.Location = New System.Drawing.Point(20, 20)
        Me.GunaCirclePictureBox1.Name = "GunaCirclePictureBox1"
        Me.GunaCirclePictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.GunaCirclePictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GunaCirclePictureBox1.TabStop = False
        Me.GunaCirclePictureBox1.TabIndex = 0
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label42.Location = New System.Drawing.Point(140, 30)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Label42"
        Me.Label42.TabIndex = 1
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(140, 60)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(250, 20)
        Me.TextBox13.Visible = False
        Me.TextBox13.TabIndex = 2
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(140, 90)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(200, 27)
        Me.Button34.Text = "Renommer le profil"
        Me.Button34.UseVisualStyleBackColor = True
        Me.Button34.TabIndex = 3
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(350, 90)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(200, 27)
        Me.Button35.Text = "Changer la photo"
        Me.Button35.UseVisualStyleBackColor = True
        Me.Button35.TabIndex = 4
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.CheckBox27)
        Me.Panel21.Controls.Add(Me.Button38)
        Me.Panel21.Controls.Add(Me.Button39)
        Me.Panel21.Location = New System.Drawing.Point(20, 140)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(560, 110)
        Me.Panel21.TabIndex = 5
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(10, 10)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Text = "CheckBox27"
        Me.CheckBox27.UseVisualStyleBackColor = True
        Me.CheckBox27.TabIndex = 0
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(10, 40)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(260, 27)
        Me.Button38.Text = "Créer un mot de passe"
        Me.Button38.UseVisualStyleBackColor = True
        Me.Button38.TabIndex = 1
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(280, 40)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(260, 27)
        Me.Button39.Text = "Supprimer le mot de passe"
        Me.Button39.UseVisualStyleBackColor = True
        Me.Button39.TabIndex = 2
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(20, 270)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(260, 27)
        Me.Button40.Text = "Exporter le profil"
        Me.Button40.UseVisualStyleBackColor = True
        Me.Button40.TabIndex = 6
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(20, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Label43"
        Me.Label43.TabIndex = 0
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(20, 55)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(260, 27)
        Me.Button36.Text = "Créer un profil"
        Me.Button36.UseVisualStyleBackColor = True
        Me.Button36.TabIndex = 1
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(20, 90)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(260, 27)
        Me.Button37.Text = "Supprimer un profil"
        Me.Button37.UseVisualStyleBackColor = True
        Me.Button37.TabIndex = 2
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(20, 125)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(260, 27)
        Me.Button41.Text = "Importer un profil"
        Me.Button41.UseVisualStyleBackColor = True
        Me.Button41.TabIndex = 3
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LireToolStripMenuItem, Me.SupprimerToolStripMenuItem, Me.ToutSupprimerToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(155, 70)
        '
        'LireToolStripMenuItem
        '
        Me.LireToolStripMenuItem.Name = "LireToolStripMenuItem"
        Me.LireToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.LireToolStripMenuItem.Text = "Lire"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer"
        '
        'ToutSupprimerToolStripMenuItem
        '
        Me.ToutSupprimerToolStripMenuItem.Name = "ToutSupprimerToolStripMenuItem"
        Me.ToutSupprimerToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ToutSupprimerToolStripMenuItem.Text = "Tout supprimer"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        '
        'OpenFileDialog3
        '
        '
        'OpenFileDialog4
        '
        '
        'OpenFileDialog5
        '
        Me.OpenFileDialog5.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        '
        'OpenFileDialog6
        '
        '
        'OpenFileDialog7
        '
        '
        'FolderBrowserDialog1
        '
        '
        'FolderBrowserDialog2
        '
        '
        'FolderBrowserDialog3
        '
        '
        'BackgroundWorker1
        '
        '
        'BackgroundWorker2
        '
        '
        'Timer1
        '
        '
        'Timer3
        '
        '
        'Timer4
        '
        '
        'Timer5
        '
        Me.Timer5.Interval = 5000
        '
        'Timer6
        '
        '
        'Timer7
        '
        '
        'Timer8
        '
        '
        'Timer9
        '
        '
        'Timer10
        '
        '
        'Timer11
        '
        '
        'Timer12
        '
        '
        'Timer13
        '
        '
        'Timer14
        '
        '
        'Timer15
        '
        '
        'Timer16
        '
        '
        'Timer17
        '
        '
        'Timer18
        '
        '
        'Timer19
        '
        '
        'Timer20
        '
        '
        'Timer21
        '
        '
        'Timer22
        '
        '
        'Timer23
        '
        '
        'Timer24
        '
        '
        'Timer25
        '
        '
        'Timer26
        '
        '
        'Timer27
        '
        '
        'Timer28
        '
        '
        'Timer29
        '
        '
        'Timer30
        '
        '
        'Timer31
        '
        '
        'Timer32
        '
        '
        'Timer33
        '
        '
        'Timer34
        '
        '
        'Timer35
        '
        '
        'Timer36
        '
        '
        'Timer37
        '
        '
        'Timer38
        '
        '
        'Timer39
        '
        '
        'Timer40
        '
        '
        'Timer41
        '
        '
        'Timer42
        '
        '
        'Timer43
        '
        '
        'Timer44
        '
        '
        'Timer45
        '
        '
        'Timer46
        '
        '
        'Timer47
        '
        '
        'Timer48
        '
        '
        'Timer49
        '
        '
        'Timer50
        '
        '
        'Timer51
        '
        '
        'Timer57
        '
        '
        'Timer58
        '
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 520)
        Me.Controls.Add(Me.ChromeTabcontrol1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramètres"
        CType(Me.GunaCirclePictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ChromeTabcontrol1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.Buckup.ResumeLayout(False)
        Me.Buckup.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.ChromeTabcontrol2.ResumeLayout(False)
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.ChromeTabcontrol3.ResumeLayout(False)
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ChromeTabcontrol4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ChromeTabcontrol5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.ChromeTabcontrol6.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents LireToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupprimerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToutSupprimerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label2 As Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents ChromeTabcontrol1 As ChromeTabcontrol
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage16 As TabPage
    Friend WithEvents TabPage17 As TabPage
    Friend WithEvents TabPage18 As TabPage
    Friend WithEvents TabPage19 As TabPage
    Friend WithEvents TabPage20 As TabPage
    Friend WithEvents ChromeTabcontrol2 As ChromeTabcontrol
    Friend WithEvents TabPage21 As TabPage
    Friend WithEvents TabPage22 As TabPage
    Friend WithEvents TabPage23 As TabPage
    Friend WithEvents TabPage24 As TabPage
    Friend WithEvents TabPage25 As TabPage
    Friend WithEvents ChromeTabcontrol3 As ChromeTabcontrol
    Friend WithEvents TabPage26 As TabPage
    Friend WithEvents TabPage27 As TabPage
    Friend WithEvents TabPage28 As TabPage
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents ChromeButton1 As ChromeButton
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents TabPage2 As TabPage
End Class
