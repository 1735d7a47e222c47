' Lets the user set seven parental-control restrictions for the current profile and applies them
' to other forms when this form closes. On load it colors the switches and the form from the color
' and theme files, then checks each switch whose line in the options file is 1. Each switch's
' CheckedChanged handler mirrors its state into one of seven 0/1 fields. On closing, those fields
' are written back to the options file in the order they were read and used to enable, disable,
' show or hide controls on Form1, Form3, Form8, Form12 and Form21, while turning off the second or
' third switch empties a film or series folder at once.
Imports System.ComponentModel
Imports System.IO

Public Class Form22
    ''' <summary>
    ''' Each field holds 0 or 1 for one switch: br for switch 1, bf for 2, bs for 3, bl for 4, bps
    ''' for 5, bds for 6 and bm for 7. They start at 0 and change only through the CheckedChanged
    ''' handlers, so a switch left unchecked at load is saved as 0 on closing.
    ''' </summary>
    Dim br As Integer = 0
    Dim bf As Integer = 0
    Dim bs As Integer = 0
    Dim bl As Integer = 0
    Dim bps As Integer = 0
    Dim bds As Integer = 0
    Dim bm As Integer = 0
    Private Sub Form22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tab page is taken out while this form is open, and the closing handler adds it back
        ' only when switch 4 is off, so the page is never added while it is still in the
        ' collection.
        Form3.ChromeTabcontrol1.TabPages.Remove(Form3.TabPage18)


        Label1.Text = "Controle parentaux pour: " & variable.nomprofils


        ' Shows the same profile picture that Form3 currently displays.
        GunaCirclePictureBox1.Image = Form3.GunaCirclePictureBox1.Image





        ' The first line of the color file picks the switch color and is compared to a number with
        ' a late-bound conversion, so a non-numeric first line throws here. Values 0 to 3 give RGB
        ' 255,128,0, green, blue or red; any other value keeps the designer colors.
        Dim colorchoix As String() = File.ReadAllLines(variable.couleur)
        If colorchoix(0) = 0 Then
            GunaGoogleSwitch1.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch2.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch3.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch3.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch4.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch4.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch5.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch5.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch6.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch6.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch7.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            GunaGoogleSwitch7.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ElseIf colorchoix(0) = 1 Then
            GunaGoogleSwitch1.CheckedOnColor = Color.Green
            GunaGoogleSwitch1.FillColor = Color.Green
            GunaGoogleSwitch2.FillColor = Color.Green
            GunaGoogleSwitch2.CheckedOnColor = Color.Green
            GunaGoogleSwitch3.FillColor = Color.Green
            GunaGoogleSwitch3.CheckedOnColor = Color.Green
            GunaGoogleSwitch4.FillColor = Color.Green
            GunaGoogleSwitch4.CheckedOnColor = Color.Green
            GunaGoogleSwitch5.FillColor = Color.Green
            GunaGoogleSwitch5.CheckedOnColor = Color.Green
            GunaGoogleSwitch6.FillColor = Color.Green
            GunaGoogleSwitch6.CheckedOnColor = Color.Green
            GunaGoogleSwitch7.FillColor = Color.Green
            GunaGoogleSwitch7.CheckedOnColor = Color.Green
        ElseIf colorchoix(0) = 2 Then
            GunaGoogleSwitch1.CheckedOnColor = Color.Blue
            GunaGoogleSwitch1.FillColor = Color.Blue
            GunaGoogleSwitch2.FillColor = Color.Blue
            GunaGoogleSwitch2.CheckedOnColor = Color.Blue
            GunaGoogleSwitch3.FillColor = Color.Blue
            GunaGoogleSwitch3.CheckedOnColor = Color.Blue
            GunaGoogleSwitch4.FillColor = Color.Blue
            GunaGoogleSwitch4.CheckedOnColor = Color.Blue
            GunaGoogleSwitch5.FillColor = Color.Blue
            GunaGoogleSwitch5.CheckedOnColor = Color.Blue
            GunaGoogleSwitch6.FillColor = Color.Blue
            GunaGoogleSwitch6.CheckedOnColor = Color.Blue
            GunaGoogleSwitch7.FillColor = Color.Blue
            GunaGoogleSwitch7.CheckedOnColor = Color.Blue
        ElseIf colorchoix(0) = 3 Then
            GunaGoogleSwitch1.CheckedOnColor = Color.Red
            GunaGoogleSwitch1.FillColor = Color.Red
            GunaGoogleSwitch2.FillColor = Color.Red
            GunaGoogleSwitch2.CheckedOnColor = Color.Red
            GunaGoogleSwitch3.FillColor = Color.Red
            GunaGoogleSwitch3.CheckedOnColor = Color.Red
            GunaGoogleSwitch4.FillColor = Color.Red
            GunaGoogleSwitch4.CheckedOnColor = Color.Red
            GunaGoogleSwitch5.FillColor = Color.Red
            GunaGoogleSwitch5.CheckedOnColor = Color.Red
            GunaGoogleSwitch6.FillColor = Color.Red
            GunaGoogleSwitch6.CheckedOnColor = Color.Red
            GunaGoogleSwitch7.FillColor = Color.Red
            GunaGoogleSwitch7.CheckedOnColor = Color.Red
        End If

        ' Theme 2 paints the form and both buttons RGB 64,64,64 with white text; theme 3 uses the
        ' custom background and foreground ARGB values held on Form1; any other value leaves the
        ' designer colors.
        Dim usedtheme As String() = File.ReadAllLines(variable.théme)
        If usedtheme(0) = 2 Then
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))

            Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Button1.ForeColor = Color.White
            Button2.ForeColor = Color.White
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            Label6.ForeColor = Color.White
            Label7.ForeColor = Color.White
            Label8.ForeColor = Color.White
        ElseIf usedtheme(0) = 3 Then
            Me.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Button1.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.BackColor = System.Drawing.Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor =Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        End If

        ' The options file needs at least seven lines, line n belonging to switch n+1, or indexing
        ' throws. Setting Checked to True raises CheckedChanged, which is how the saved 1 values
        ' reach the fields; load never unchecks a switch, so the folder-deleting branches of
        ' switches 2 and 3 are not run from here.
        Dim opted As String() = File.ReadAllLines(variable.optioncontrleparantal)
        If opted(0) = 1 Then GunaGoogleSwitch1.Checked = True
        If opted(1) = 1 Then GunaGoogleSwitch2.Checked = True
        If opted(2) = 1 Then GunaGoogleSwitch3.Checked = True
        If opted(3) = 1 Then GunaGoogleSwitch4.Checked = True
        If opted(4) = 1 Then GunaGoogleSwitch5.Checked = True
        If opted(5) = 1 Then GunaGoogleSwitch6.Checked = True
        If opted(6) = 1 Then GunaGoogleSwitch7.Checked = True
    End Sub

    Private Sub Form22_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' This StreamWriter overwrites the options file, and the seven values must keep the same
        ' order that the load handler reads them in, or the switches will come back mismatched
        ' next time.
        Dim op As New StreamWriter(variable.optioncontrleparantal)
        op.WriteLine(br)
        op.WriteLine(bf)
        op.WriteLine(bs)
        op.WriteLine(bl)
        op.WriteLine(bps)
        op.WriteLine(bds)
        op.WriteLine(bm)
        op.Close()


        ' Switch 1 locks ComboBox1 and Button3 on Form1 and ComboBox1 on Form8; turning it off
        ' re-enables all three.
        If br = 1 Then
            Form1.ComboBox1.Enabled = False
            Form1.Button3.Enabled = False
            Form8.ComboBox1.Enabled = False
        Else
            Form1.ComboBox1.Enabled = True
            Form1.Button3.Enabled = True
            Form8.ComboBox1.Enabled = True
        End If

        ' Switch 4 keeps Form3's TabPage18 out; otherwise the page removed at load is put back,
        ' appended after the other pages.
        If bl = 1 Then
            Form3.ChromeTabcontrol1.TabPages.Remove(Form3.TabPage18)

        Else
            Form3.ChromeTabcontrol1.TabPages.Add(Form3.TabPage18)
        End If

        ' Switches 5, 6 and 7 each hide one menu item (on Form12, Form21 and Form1 respectively)
        ' when set, and show it again when clear.
        If bps = 1 Then
            Form12.PlaylistStoreToolStripMenuItem.Visible = False
        Else
            Form12.PlaylistStoreToolStripMenuItem.Visible = True
        End If

        If bds = 1 Then
            Form21.DictéToolStripMenuItem.Visible = False
        Else
            Form21.DictéToolStripMenuItem.Visible = True
        End If

        If bm = 1 Then
            Form1.MusiqueStreamingToolStripMenuItem1.Visible = False
        Else
            Form1.MusiqueStreamingToolStripMenuItem1.Visible = True
        End If

        ' Form23 is closed together with this form.
        Form23.Close()
    End Sub

    ''' <summary>
    ''' The seven CheckedChanged handlers share one pattern, storing 1 when the switch is checked
    ''' and 0 when it is not; switches 2 and 3 add a button toggle and a folder cleanup.
    ''' </summary>
    Private Sub GunaGoogleSwitch1_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch1.CheckedChanged
        If GunaGoogleSwitch1.Checked = True Then
            br = 1
        Else
            br = 0

        End If
    End Sub

    ''' <summary>
    ''' Checking switch 2 reveals Button1, which opens Form33 for the film list.
    ''' </summary>
    Private Sub GunaGoogleSwitch2_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch2.CheckedChanged
        If GunaGoogleSwitch2.Checked = True Then
            Button1.Visible = True
            bf = 1
        Else
            Button1.Visible = False

            ' Unchecking switch 2 deletes every file directly inside the film folder. GetFiles
            ' already returns full paths, and the path rebuilt from the file name points to the
            ' same file. The folder must exist, or GetFiles throws before bf is reset.
            Dim scdir() As String = Directory.GetFiles(variable.doscontroleparantal & "\film\")
            For Each scfil In scdir
                Dim scf As New FileInfo(scfil)
                File.Delete(variable.doscontroleparantal & "\film\" & scf.Name)
            Next
            bf = 0
        End If
    End Sub

    ''' <summary>
    ''' Switch 3 works like switch 2 but controls Button2 and the Séries folder.
    ''' </summary>
    Private Sub GunaGoogleSwitch3_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch3.CheckedChanged
        If GunaGoogleSwitch3.Checked = True Then
            Button2.Visible = True
            bs = 1
        Else
            Button2.Visible = False

            ' Every file directly in the Séries folder is deleted when switch 3 is turned off, and
            ' a missing folder makes GetFiles throw before bs is reset.
            Dim scdir() As String = Directory.GetFiles(variable.doscontroleparantal & "\Séries\")
            For Each scfil In scdir
                Dim scf As New FileInfo(scfil)
                File.Delete(variable.doscontroleparantal & "\Séries\" & scf.Name)
            Next
            bs = 0
        End If
    End Sub

    ''' <summary>
    ''' Switch 4 only records its state; its effect on Form3's tab page happens when the form
    ''' closes.
    ''' </summary>
    Private Sub GunaGoogleSwitch4_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch4.CheckedChanged
        If GunaGoogleSwitch4.Checked = True Then
            bl = 1
        Else
            bl = 0
        End If
    End Sub

    ''' <summary>
    ''' Switch 5 only records its state; Form12's menu item is hidden or shown when the form closes.
    ''' </summary>
    Private Sub GunaGoogleSwitch5_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch5.CheckedChanged
        If GunaGoogleSwitch5.Checked = True Then
            bps = 1
        Else
            bps = 0
        End If
    End Sub

    ''' <summary>
    ''' Switch 6 only records its state; Form21's menu item is hidden or shown when the form closes.
    ''' </summary>
    Private Sub GunaGoogleSwitch6_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch6.CheckedChanged
        If GunaGoogleSwitch6.Checked = True Then
            bds = 1
        Else
            bds = 0
        End If
    End Sub

    ''' <summary>
    ''' Switch 7 only records its state; Form1's menu item is hidden or shown when the form closes.
    ''' </summary>
    Private Sub GunaGoogleSwitch7_CheckedChanged(sender As Object, e As EventArgs) Handles GunaGoogleSwitch7.CheckedChanged
        If GunaGoogleSwitch7.Checked = True Then
            bm = 1
        Else
            bm = 0
        End If
    End Sub

    ''' <summary>
    ''' optas must be set before ShowDialog so Form33 opens with 0 for Button1 (film) and 1 for
    ''' Button2 (series); the dialog is modal, so this form waits until it closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form33.optas = 0
        Form33.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as Button1 but passes 1, and the button is visible only while switch 3 is on.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form33.optas = 1
        Form33.ShowDialog()
    End Sub
End Class
