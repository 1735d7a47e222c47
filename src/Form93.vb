Imports System.IO

''' <summary>
''' Ajoute un marqueur au média du lecteur principal: marqueur & nom du média & ".txt", ligne 1 la
''' position affichée, ligne 2 la position en secondes (comme Timer25 de Form1).
''' </summary>
Public Class Form93
    ''' <summary>
    ''' The theme file's first line is compared as a number: 2 gives the dark grey look, 3 the
    ''' custom ARGB colours kept in Form1, and any other value keeps the designer colours. The file
    ''' must hold at least one line, or reading item 0 throws.
    ''' </summary>
    Private Sub Form93_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim la_ As String() = System.IO.File.ReadAllLines(théme)
        If la_(0) = 2 Then
            BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Button1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Button2.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
        ElseIf la_(0) = 3 Then
            BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = System.Drawing.Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else
        End If
        ' This shows the position when the form opens. Button1 reads the position again on click,
        ' so if playback goes on, the saved time is later than this label.
        Label2.Text = Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The media name is joined straight onto marqueur with no separator, so a media named film
        ' gives marqueur & "film.txt". Form94 builds the same path to find it again.
        Dim str2 As String = marqueur & Form1.AxWindowsMediaPlayer1.currentMedia.name & ".txt"
        ' StreamWriter replaces any existing file, so each media name keeps one marker and a new
        ' mark overwrites the old one.
        Dim writerbak As New System.IO.StreamWriter(str2)
        writerbak.WriteLine(Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString)
        writerbak.WriteLine(Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
        writerbak.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves without writing any marker.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
