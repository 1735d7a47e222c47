''' <summary>
''' "Aller à" de la playlist: le jumeau de Form19 (celui du mini lecteur Form8) pour le lecteur de
''' Form12. Les heures (ComboBox1, 0 à 4) et les minutes (ComboBox2, 0 à 59) donnent la position
''' en secondes: heures * 3600 + minutes * 60.
''' </summary>
Public Class Form20
    Private Sub Form20_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim themech As String() = IO.File.ReadAllLines(théme)
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        If themech(0) = 2 Then
            'theme
            Me.BackColor = Color.FromArgb(64, 64, 64)
            'boutton
            Me.Button1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.ForeColor = Color.White
            'label
            Me.Label1.ForeColor = Color.White
            Me.Label2.ForeColor = Color.White
            'combobox
            Me.ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Me.ComboBox1.ForeColor = Color.White
            Me.ComboBox2.BackColor = Color.FromArgb(64, 64, 64)
            Me.ComboBox2.ForeColor = Color.White
        ElseIf themech(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            'boutton
            Me.Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            'label
            Me.Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            'combobox
            Me.ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.ComboBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.ComboBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        langfr()
    End Sub

    ''' <summary>
    ''' Comme Form19.langfr: sans heure ou sans minute choisie, le message s'affiche et la fenêtre
    ''' reste ouverte; sinon le lecteur de Form12 va à la position choisie et la fenêtre se ferme.
    ''' </summary>
    Sub langfr()
        If ComboBox1.SelectedItem Is Nothing Or ComboBox2.SelectedItem Is Nothing Then
            MsgBox("Vous devez sélectionner au moins une minute", vbInformation)
        Else
            Form12.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = ComboBox1.SelectedItem * 3600 + ComboBox2.SelectedItem * 60
            Me.Close()
        End If
    End Sub
End Class
