Imports System.IO
''' <summary>
''' Crée un profil (Form3.Button36): son dossier dans dosprofils avec default.txt à 0 (ce n'est pas le
''' profil principal) et une photo.png unie, que Form3 charge à l'ouverture.
''' </summary>
Public Class Form198
    ''' <summary>
    ''' The first line of the theme file picks the colours: 2 gives dark grey with white text, 3
    ''' copies the background and text colours stored on Form1, and any other value keeps the
    ''' designer colours.
    ''' </summary>
    Private Sub Form198_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        ' The box is cleared on each load, so a name typed before the form was last closed is not
        ' offered again.
        TextBox1.Clear()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The checks run in order: empty name, existing folder, then file-name characters. The
        ' first one that fails shows its message and exits before anything is written.
        If TextBox1.Text = "" Then
            MsgBox("Merci d'entrer un nom", vbExclamation) : Exit Sub
        End If
        If Directory.Exists(dosprofils & TextBox1.Text & "\") Then
            MsgBox("Le profil existe déjà merci d'entrer un autre nom", vbExclamation) : Exit Sub
        End If
        If TextBox1.Text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            MsgBox("Votre nom contient des caractère interdit", vbExclamation) : Exit Sub
        End If
        ' A name can pass the character test and still be rejected by the file system. That
        ' exception is reported as forbidden characters, and nothing is created.
        Try
            Directory.CreateDirectory(dosprofils & TextBox1.Text)
        Catch ex As Exception
            MsgBox("Votre nom contient des caractère interdit", vbExclamation) : Exit Sub
        End Try
        ' default.txt holds 0, so the new profile is not the main one.
        Dim sw As New StreamWriter(dosprofils & TextBox1.Text & "\default.txt")
        sw.WriteLine(0)
        sw.Close()
        ' The placeholder photo is a 128 x 128 image filled with grey.
        Dim photo As New Bitmap(128, 128)
        Using g As Graphics = Graphics.FromImage(photo)
            g.Clear(Color.Gray)
        End Using
        photo.Save(dosprofils & TextBox1.Text & "/photo.png", Imaging.ImageFormat.Png)
        photo.Dispose()
        ' The count is taken again from the folders on disk, so it includes the profile just
        ' created.
        coutprofils = Directory.GetDirectories(dosprofils).Length
        Form3.Label43.Text = "Nombre de profils: " & coutprofils
        ' A second profile now exists, so Form1's switch-profile menu item is shown.
        Form1.ChangerDeProfilsToolStripMenuItem.Visible = True
        MsgBox("Le profil: " & TextBox1.Text & " a bien été créer", vbInformation)
        Me.Close()
    End Sub
End Class
