' Edits the mini player's three options. Load copies the lines of settings2 into the check boxes
' and the volume box, and Button1 writes them back in the same order, overwriting the file. Form8
' reads settings2 only when it opens, so changes wait for its next launch.
Imports System.IO

''' <summary>
''' Option du mini lecteur (Form8, Option > Ouvrir les options): écrit settings2, que Form8_Load lit à
''' l'ouverture. Ligne 1: le volume au démarrage (0 = garder le volume du lecteur), ligne 2: 1 =
''' toujours au premier plan, ligne 3: 1 = afficher la liste des radios.
''' </summary>
Public Class Form9
    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            CheckBox1.ForeColor = Color.White
            CheckBox2.ForeColor = Color.White
            CheckBox3.ForeColor = Color.White
            NumericUpDown1.BackColor = Color.FromArgb(64, 64, 64)
            NumericUpDown1.ForeColor = Color.White
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            NumericUpDown1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            NumericUpDown1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        'lecture des options du mini lecteur
        Dim setting As String() = File.ReadAllLines(settings2)
        ' A first line of 0 means no start volume. Any other number is both the volume and the
        ' sign that CheckBox1 is ticked; for example, 50 ticks it and shows 50.
        If setting(0) = 0 Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
            NumericUpDown1.Value = setting(0)
        End If
        ' The second and third entries are flags: 1 ticks the box, and any other number leaves it
        ' clear.
        If setting(1) = 1 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        If setting(2) = 1 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' The volume box is editable only while CheckBox1 is ticked, including when Load changes
        ' the check state.
        NumericUpDown1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The three writes below must stay in this order, since Load reads settings2 by position.
        Dim sw As New StreamWriter(settings2)
        If CheckBox1.Checked = True Then
            ' A ticked box with the volume set to 0 saves 0, which the next load reads as no start
            ' volume and shows unticked.
            sw.WriteLine(NumericUpDown1.Value)
        Else
            sw.WriteLine(0)
        End If
        If CheckBox2.Checked = True Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(0)
        End If
        If CheckBox3.Checked = True Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(0)
        End If
        sw.Close()
        MsgBox("Les options seront appliquées au prochain lancement du lecteur média", MsgBoxStyle.Information)
        Me.Close()
    End Sub
End Class
