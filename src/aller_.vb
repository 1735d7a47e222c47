''' <summary>
''' Aller à un moment du média du lecteur principal (menu Média > Aller > Aller à:), comme Form19
''' le fait pour le mini lecteur: position = heures * 3600 + minutes * 60 secondes.
''' </summary>
Public Class allerà
    ''' <summary>
    ''' Applies the colour theme from the first line of théme: 2 gives dark grey with white text, 3
    ''' gives Form1's stored colours, any other value leaves the designer colours.
    ''' </summary>
    Private Sub allerà_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim themech As String() = IO.File.ReadAllLines(théme)
        ' themech(0) is text compared with a number, so a non-numeric first line throws
        ' InvalidCastException.
        If themech(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.BackColor = Color.FromArgb(64, 64, 64)
            Me.Button1.ForeColor = Color.White
            Me.Label1.ForeColor = Color.White
            Me.Label2.ForeColor = Color.White
            Me.ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            Me.ComboBox1.ForeColor = Color.White
            Me.ComboBox2.BackColor = Color.FromArgb(64, 64, 64)
            Me.ComboBox2.ForeColor = Color.White
        ElseIf themech(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Me.ComboBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Me.ComboBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Or evaluates both tests; either combo left empty stops here, so both an hour and a
        ' minute must be picked.
        If ComboBox1.SelectedItem Is Nothing Or ComboBox2.SelectedItem Is Nothing Then
            MsgBox("Vous devez sélectionner au moins une minute", vbInformation)
            Exit Sub
        End If
        ' SelectedItem is converted implicitly to a number; hour 1 and minute 30 give 1 * 3600 +
        ' 30 * 60 = 5400, and currentPosition takes seconds, so playback jumps to 1:30:00.
        Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = ComboBox1.SelectedItem * 3600 + ComboBox2.SelectedItem * 60
        ' Closes after the jump; on the missing-selection branch the form stays open.
        Me.Close()
    End Sub
End Class
