Imports System.IO

''' <summary>
''' Les options de la playlist (Form12), dans settings3: ligne 1 le volume (0 = garder celui du
''' lecteur), ligne 2 afficher TextBox1, ligne 3 afficher ListBox1, ligne 4 toujours au premier
''' plan (1 = oui). Form12_Load lit ces quatre lignes.
''' </summary>
Public Class Form13
    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 2 = thème sombre, 3 = couleurs de Form1, autre valeur = couleurs du concepteur.
        Dim themes = File.ReadAllLines(théme)
        If themes(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            NumericUpDown1.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            CheckBox1.ForeColor = Color.White
            CheckBox2.ForeColor = Color.White
            CheckBox3.ForeColor = Color.White
            Button1.ForeColor = Color.White
            NumericUpDown1.ForeColor = Color.White
        ElseIf themes(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            NumericUpDown1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            NumericUpDown1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        Dim z = File.ReadAllLines(settings3)
        NumericUpDown1.Value = z(0)
        CheckBox1.Checked = (z(1) = 1)
        CheckBox2.Checked = (z(2) = 1)
        CheckBox3.Checked = (z(3) = 1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sw As New StreamWriter(settings3)
        sw.WriteLine(NumericUpDown1.Value)
        If CheckBox1.Checked Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(0)
        End If
        If CheckBox2.Checked Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(0)
        End If
        If CheckBox3.Checked Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(0)
        End If
        sw.Close()

        ' Form12 reste ouverte (cachée quand on revient au lecteur): elle n'a pas de nouveau Load,
        ' les options s'appliquent donc tout de suite, comme Form12_Load les applique.
        If Not NumericUpDown1.Value = 0 Then
            Form12.AxWindowsMediaPlayer1.settings.volume = NumericUpDown1.Value
            Form12.Label1.Text = "volume: " & Form12.AxWindowsMediaPlayer1.settings.volume & "%"
        End If
        If CheckBox1.Checked Then
            Form12.TextBox1.Show()
        Else
            Form12.TextBox1.Hide()
        End If
        If CheckBox2.Checked Then
            Form12.ListBox1.Show()
        Else
            Form12.ListBox1.Hide()
        End If
        Form12.TopMost = CheckBox3.Checked
        Me.Close()
    End Sub
End Class
