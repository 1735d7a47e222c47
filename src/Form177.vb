Imports System.IO
''' <summary>
''' Programme la sauvegarde automatique: fichierconfigbackup reçoit le type (1 tous les jours, 2 tous
''' les mois), l'heure, la minute, le jour et la notification (1 au démarrage, 2 à la fin, 3 les deux),
''' dans l'ordre où Form1 (Timer19, BackgroundWorker1) et Form3 les relisent. Une première sauvegarde
''' est faite tout de suite par Form178 ou Form179, qui ferment cette fenêtre.
''' </summary>
Public Class Form177
    Private Sub Form177_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        Dim con As String() = File.ReadAllLines(fichierconfigbackup)
        If con(0) = 1 Or con(0) = 2 Then
            If con(0) = 1 Then
                ComboBox1.SelectedItem = "Tous les jours"
            Else
                ComboBox1.SelectedItem = "Tous les mois"
                NumericUpDown3.Value = con(3)
            End If
            NumericUpDown1.Value = con(1)
            NumericUpDown2.Value = con(2)
            ComboBox2.SelectedIndex = con(4) - 1
        Else
            ComboBox1.SelectedItem = "Tous les jours"
            ComboBox2.SelectedIndex = 2
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedItem = "Tous les mois" Then
            NumericUpDown3.Enabled = True
        Else
            NumericUpDown3.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedItem Is Nothing Then
            MsgBox("Merci de choisir le type de sauvegarde", vbExclamation) : Exit Sub
        End If
        If ComboBox2.SelectedItem Is Nothing Then
            MsgBox("Merci de choisir la notification", vbExclamation) : Exit Sub
        End If
        Dim type As Integer = 1
        If ComboBox1.SelectedItem = "Tous les mois" Then
            type = 2
        End If
        Dim sw As New StreamWriter(fichierconfigbackup)
        sw.WriteLine(type)
        sw.WriteLine(NumericUpDown1.Value)
        sw.WriteLine(NumericUpDown2.Value)
        sw.WriteLine(NumericUpDown3.Value)
        sw.WriteLine(ComboBox2.SelectedIndex + 1)
        sw.Close()
        If type = 1 Then
            Form3.Label37.Text = "Type: tous les jours"
            Form3.Label38.Text = "Heurs: " & NumericUpDown1.Value & "h" & NumericUpDown2.Value
            Form3.Label37.Show()
            Form3.Label38.Show()
            Form3.Label40.Hide()
        Else
            Form3.Label37.Text = "Type: par moins"
            Form3.Label38.Text = "Heurs: " & NumericUpDown1.Value & "h" & NumericUpDown2.Value
            Form3.Label40.Text = "Le jours: " & NumericUpDown3.Value
            Form3.Label37.Show()
            Form3.Label38.Show()
            Form3.Label40.Show()
        End If
        ' Form1 ne lance Timer19 qu'au démarrage quand une sauvegarde est programmée
        Form1.Timer19.Start()
        If type = 1 Then
            Form178.ShowDialog()
        Else
            Form179.ShowDialog()
        End If
        ' Form178 et Form179 ferment déjà cette fenêtre, mais Mono ignore la fermeture d'une fenêtre
        ' désactivée par la fenêtre modale qui est au-dessus d'elle
        Me.Close()
    End Sub
End Class
