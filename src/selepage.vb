''' <summary>
''' Lets the user pick a page number for Form16 from a drop-down list. Load applies the theme, and a
''' timer fills the list one number per tick. Picking a number passes it to Form16.selepages through
''' pagessele, then the form closes.
''' </summary>
Public Class selepage
    Dim nombrepasge As Integer = 1
    Public pagessele As Integer = 1
    Private Sub selepage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fichier() As String = IO.File.ReadAllLines(théme)
        ' The first theme line is compared as a number. A value of 2 gives a fixed dark gray, 3
        ' uses the colors stored in Form1, and any other value keeps the designer colors.
        If fichier(0) = 2 Then
            BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.ForeColor = Color.White
        ElseIf fichier(0) = 3 Then
            BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' For example, with 3 items in ListBox2, the ticks add 1, 2 and 3, and the fourth tick
        ' stops the timer.
        If ComboBox1.Items.Count = Form16.ListBox2.Items.Count Then
            Timer1.Stop()
            ComboBox1.Enabled = True
        Else
            ComboBox1.Items.Add(nombrepasge)
            nombrepasge += 1
        End If
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        Form16.ComboBox1.Items.Add("Taper ici pour rechercher")
        Form16.ComboBox1.Text = "Taper ici pour rechercher"
        Form16.ComboBox1.Size = New Size(731, 22)
        ComboBox1.Enabled = False
        ' pagessele is set before Form16.selepages runs and reset to 1 after it, so its value only
        ' matters during that call.
        pagessele = ComboBox1.SelectedItem
        Form16.selepages()
        ComboBox1.Items.Clear()
        pagessele = 1
        nombrepasge = 1
        Me.Close()
    End Sub
End Class
