' Saves the media now playing in Form1's player as a named favorite: a folder named after the text
' box is made under variable.Favoris1, and a flux.txt inside it holds the player's URL. Button1
' checks for an existing favorite and for forbidden characters before writing. On load the form
' picks a colour scheme from the first line of the variable.théme file, then fills the name box
' with the current media's name.
Imports System.IO
Public Class Form89
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim X As String
        Dim nfavoriname As String

        ' Plain concatenation with no separator added, so the folder sits inside Favoris1 only if
        ' that value ends with a path separator.
        nfavoriname = variable.Favoris1 & TextBox1.Text

        X = nfavoriname & "\flux.txt"

        ' An existing folder blocks the save, so an earlier favorite's flux.txt is never
        ' overwritten.
        If Directory.Exists(nfavoriname) Then
            MsgBox("Le favori: " & TextBox1.Text & " est déjà créer", MsgBoxStyle.Exclamation)
        Else
            ' These are the characters Windows rejects in folder names; on rejection the box is
            ' reset to the media name.
            If TextBox1.Text.Contains("/") = True Or TextBox1.Text.Contains("\") = True Or TextBox1.Text.Contains(":") = True Or TextBox1.Text.Contains("*") = True Or TextBox1.Text.Contains("?") = True Or TextBox1.Text.Contains(Chr(34)) = True Or TextBox1.Text.Contains("<") = True Or TextBox1.Text.Contains(">") = True Or TextBox1.Text.Contains("|") = True Then
                MsgBox("Les caractères /\ : * <> | " & Chr(34) & Chr(34) & " et ? sont interdit", MsgBoxStyle.Exclamation)
                TextBox1.Clear()
                TextBox1.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
            Else

                Directory.CreateDirectory(nfavoriname)


                ' The URL becomes the file's only line.
                Dim w As StreamWriter = New StreamWriter(X)

                w.WriteLine(Form1.AxWindowsMediaPlayer1.URL)
                w.Close()
                Me.Close()

                MsgBox("Le favori: " & TextBox1.Text & " a bien été enregistré", MsgBoxStyle.Information)
            End If
        End If
    End Sub
    Private Sub Form89_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim arrLines2 As String() = File.ReadAllLines(variable.théme)

        ' The string line is converted for comparison: "2" gives dark grey (64,64,64) with white
        ' text, "3" uses Form1's stored ARGB parts, anything else keeps the designer colours.
        If arrLines2(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Label1.ForeColor = Color.White
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
        ElseIf arrLines2(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else
        End If
        TextBox1.Text = Form1.AxWindowsMediaPlayer1.currentMedia.name
    End Sub

End Class
