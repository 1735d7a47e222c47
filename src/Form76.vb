' Shows and saves the "default music" switch: on load it applies the colour theme and sets the
' switch from the first line of musiquepar, and every toggle rewrites that file.
Imports System.IO
''' <summary>
''' Interrupteur « Musique par défaut » (fichier musiquepar), le même réglage que
''' Form3.GunaGoogleSwitch11, qui le recopie ici.
''' </summary>
Public Class Form76
    Private Sub Form76_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ' A first line of 1 turns the switch on; any other number, such as 0, leaves it off.
        Dim musiq As String() = File.ReadAllLines(musiquepar)
        If musiq(0) = 1 Then
            GunaGoogleSwitch5.Checked = True
        Else
            GunaGoogleSwitch5.Checked = False
        End If
    End Sub

    Private Sub GunaGoogleSwitch5_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch5.CheckedChanged
        ' The writer truncates musiquepar, so the file always holds a single line, 1 or 0,
        ' matching the switch.
        Dim sw As New StreamWriter(musiquepar)
        If GunaGoogleSwitch5.Checked = True Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(0)
        End If
        sw.Close()
    End Sub
End Class
