' Saves the media currently loaded in Form8's player as a named favorite. On load, the form takes
' its colours from the theme file and pre-fills the name box with the current media's name. On
' click, the button creates a folder under the favorites path, named after the text, and writes
' the player's URL into a flux.txt file inside it.
Imports System.IO

Public Class Form90
    Private Sub Form90_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim line = File.ReadAllLines(variable.théme)
        ' The first line of the theme file picks the palette: 2 gives fixed dark grey with white
        ' text, 3 gives the ARGB values held by Form1, and any other value keeps the designer
        ' colours.
        If line(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
        ElseIf line(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        Me.TextBox1.Text = Form8.AxWindowsMediaPlayer1.currentMedia.name

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The path is built by plain concatenation, so any separator between the favorites root
        ' and the name must come from variable.Favoris1.
        Dim fullPath As String = variable.Favoris1 & TextBox1.Text
        Dim chemin As String = fullPath & "\" & "flux.txt"
        ' An existing folder counts as a duplicate favorite, and nothing is overwritten.
        If Directory.Exists(fullPath) Then
            MsgBox("Le favori: " & TextBox1.Text & " est déjà créer", MsgBoxStyle.Exclamation)
        Else
            ' These are the characters Windows forbids in folder names. After a rejection the box
            ' goes back to the media name.
            If TextBox1.Text.Contains("/") = True Or TextBox1.Text.Contains("\") = True Or TextBox1.Text.Contains(":") = True Or TextBox1.Text.Contains("*") = True Or TextBox1.Text.Contains("?") = True Or TextBox1.Text.Contains("""") = True Or TextBox1.Text.Contains("<") = True Or TextBox1.Text.Contains(">") = True Or TextBox1.Text.Contains("|") = True Then
                MsgBox("Les caractères " & "/\" & " : " & "*" & " <> | " & """""" & " et ? sont interdit", MsgBoxStyle.Exclamation)
                TextBox1.Clear()
                TextBox1.Text = Form8.AxWindowsMediaPlayer1.currentMedia.name
                Exit Sub
            End If
            Directory.CreateDirectory(fullPath)
            Dim file = New System.IO.StreamWriter(chemin)
            ' The favorite's content is one line holding the player's current URL.
            file.WriteLine(Form8.AxWindowsMediaPlayer1.URL)
            file.Close()
            Me.Close()
            MsgBox("Le favori: " & TextBox1.Text & " a bien été enregistrer", MsgBoxStyle.Information)
        End If
    End Sub
End Class
