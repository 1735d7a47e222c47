' Applies the saved theme to this form's labels, combo boxes and button when it loads, reading the
' theme choice from the first line of the file at théme. Theme 2 paints a fixed dark gray with
' white text, theme 3 copies the colors held in Form1's fields, and any other value keeps the
' designer colors.
Partial Public Class Form19
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Button1 As Button

    Private Sub Form19_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The file must exist and have at least one line; only its first line is read, and it is
        ' compared as a number, so a line holding 2 selects the dark theme.
        Dim themech As String() = IO.File.ReadAllLines(théme)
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
            ' The Form1 fields are passed as alpha, red, green and blue in that order;
            ' Color.FromArgb needs each value in 0 to 255, and the back color is reused for the
            ' button and combo boxes.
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
        Else

        End If
    End Sub
End Class
