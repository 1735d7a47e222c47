' Colours this window from a saved theme when it loads, then sets up its optional parts from
' several small settings files. Form25_Load reads only the first line of each file, whose paths
' come from variable. The file at variable.théme selects either the fixed dark grey palette (2) or
' the colours and images held by Form1 (3); any other value keeps the designer colours. The file
' at variable.musiquepar then sets whether PictureBox5 is visible, and the file at
' variable.comtpeco2 chooses between calling ftp() and loading nomutilisateur before calling
' vérifico(). Every file must exist and have at least one line, since index 0 is read without a
' check.
Partial Public Class Form25
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once, before the form is first shown, so the colours are in place before the user sees
    ''' anything, and ftp() or vérifico() runs during that first display. The steps go in a fixed
    ''' order: theme, PictureBox5 visibility, volume text, then the branch on the file at
    ''' variable.comtpeco2.
    ''' </summary>
    Private Sub Form25_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ListBox9 is hidden before any theming. Neither branch below colours it, so it keeps its
        ' designer colours.
        ListBox9.Hide()
        Dim srr() As String
        ' ReadAllLines returns an empty array for an empty file, and then srr(0) throws
        ' IndexOutOfRangeException. A missing file throws FileNotFoundException. Nothing here
        ' catches either one, so the load stops at that point.
        srr = IO.File.ReadAllLines((variable.théme))

        ' The first line is text but is compared with a number, so VB converts the string to a
        ' number first. A line "2" matches, while text that cannot be converted throws
        ' InvalidCastException instead of falling through to keep the default colours.
        If srr(0) = 2 Then


            ' FromArgb with three arguments makes an opaque colour (alpha 255). So (64, 64, 64) is
            ' a solid dark grey, and every control below uses that same value so that the surfaces
            ' match.
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ContextMenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            ContextMenuStrip2.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ContextMenuStrip1.ForeColor = Color.White
            ContextMenuStrip2.ForeColor = Color.White
            ComboBox1.ForeColor = Color.White


            ' All eight visible list boxes get the grey background and white text. ListBox9 is
            ' left out because it was hidden above.
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox2.BackColor = Color.FromArgb(64, 64, 64)
            ListBox3.BackColor = Color.FromArgb(64, 64, 64)
            ListBox4.BackColor = Color.FromArgb(64, 64, 64)
            ListBox5.BackColor = Color.FromArgb(64, 64, 64)
            ListBox6.BackColor = Color.FromArgb(64, 64, 64)
            ListBox7.BackColor = Color.FromArgb(64, 64, 64)
            ListBox8.BackColor = Color.FromArgb(64, 64, 64)

            ListBox1.ForeColor = Color.White
            ListBox2.ForeColor = Color.White
            ListBox3.ForeColor = Color.White
            ListBox4.ForeColor = Color.White
            ListBox5.ForeColor = Color.White
            ListBox6.ForeColor = Color.White
            ListBox7.ForeColor = Color.White
            ListBox8.ForeColor = Color.White

            ' Labels 1 to 11 all get white text, but only Label4 to Label11 get the grey
            ' background further down. Label1 to Label3 keep their designer background.
            Label1.ForeColor = Color.White
            Label2.ForeColor = Color.White
            Label3.ForeColor = Color.White
            Label4.ForeColor = Color.White
            Label5.ForeColor = Color.White
            Label6.ForeColor = Color.White
            Label7.ForeColor = Color.White
            Label8.ForeColor = Color.White
            Label9.ForeColor = Color.White
            Label10.ForeColor = Color.White
            Label11.ForeColor = Color.White

            ' The menu strip and each of its items are coloured one by one, because the items are
            ' set here directly and not through MenuStrip1.
            MenuStrip1.BackColor = Color.FromArgb(64, 64, 64)

            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitterMusiqueStreamingToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ToutQuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)

            ' Each of the seven tab pages needs its own BackColor. Setting the form's colour alone
            ' would leave the pages in their designer colour.
            TabPage1.BackColor = Color.FromArgb(64, 64, 64)
            TabPage2.BackColor = Color.FromArgb(64, 64, 64)
            TabPage3.BackColor = Color.FromArgb(64, 64, 64)
            TabPage4.BackColor = Color.FromArgb(64, 64, 64)
            TabPage5.BackColor = Color.FromArgb(64, 64, 64)
            TabPage6.BackColor = Color.FromArgb(64, 64, 64)
            TabPage7.BackColor = Color.FromArgb(64, 64, 64)


            MenuStrip1.ForeColor = Color.White

            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.White
            QuitterToolStripMenuItem.ForeColor = Color.White
            QuitterMusiqueStreamingToolStripMenuItem.ForeColor = Color.White
            ToutQuitterToolStripMenuItem.ForeColor = Color.White
            MinimiserToolStripMenuItem.ForeColor = Color.White
            MisEnLigneToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MisEnLigneToolStripMenuItem.ForeColor = Color.White


            ' Only these eight labels get a background colour, matching the grey set on the form
            ' and tab pages.
            Label4.BackColor = Color.FromArgb(64, 64, 64)
            Label5.BackColor = Color.FromArgb(64, 64, 64)
            Label6.BackColor = Color.FromArgb(64, 64, 64)
            Label7.BackColor = Color.FromArgb(64, 64, 64)
            Label8.BackColor = Color.FromArgb(64, 64, 64)
            Label9.BackColor = Color.FromArgb(64, 64, 64)
            Label10.BackColor = Color.FromArgb(64, 64, 64)
            Label11.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf srr(0) = 3 Then
            ' Theme 3 takes its images from Form1's picture boxes, so it depends on Form1 having
            ' loaded those images first. The picture boxes are paired by name as they stand:
            ' PictureBox7 takes Form1.PictureBox10, and so on.
            PictureBox7.Image = Form1.PictureBox10.Image
            PictureBox1.Image = Form1.PictureBox7.Image
            PictureBox2.Image = Form1.PictureBox4.Image
            PictureBox3.Image = Form1.PictureBox5.Image

            ' The hover, pressed and main track colours all use the trackparpro components, so the
            ' bar looks the same in every state. Each component passed to FromArgb must be between
            ' 0 and 255, or it throws ArgumentException.
            GunaTrackBar1.TrackColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            GunaTrackBar1.TrackHoverColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            GunaTrackBar1.TrackPressedColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' The idle colour comes from the separate trackparcolor components, so the idle part
            ' of the track can differ from the hover, pressed and main colour set above.
            GunaTrackBar1.TrackIdleColor = Color.FromArgb(Form1.trackparcolorA, Form1.trackparcolorR, Form1.trackparcolorG, Form1.trackparcolorB)

            ' Component order is A, R, G, B. For example, colorbackA=255, colorbackR=30,
            ' colorbackG=30, colorbackB=30 gives an opaque very dark grey for the form and every
            ' surface below.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ContextMenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ContextMenuStrip2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Text on the context menus, list boxes, labels, ComboBox1 and menu items uses the
            ' themeforecolo components, read from Form1 each time they are used.
            ContextMenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ContextMenuStrip2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)


            ' Here each list box gets the colorback components from Form1, where theme 2 used the
            ' fixed grey.
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)


            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' All eleven labels get the theme's text colour. As in theme 2, only Label4 to Label11
            ' get a background colour below.
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label10.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label11.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' MenuStrip1 and each menu item take the colorback components directly.
            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitterMusiqueStreamingToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToutQuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' Each of the seven tab pages gets the colorback colour from Form1.
            TabPage1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TabPage7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)


            MenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitterMusiqueStreamingToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToutQuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinimiserToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' MisEnLigneToolStripMenuItem is coloured here even though the branch further down may
            ' hide it, so it already matches the theme if it is shown.
            MisEnLigneToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MisEnLigneToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)


            ' These are the same eight labels that get a background colour in theme 2, now set
            ' from Form1's colorback components.
            Label4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

        End If

        Dim srr3() As String
        ' Same precondition as the theme file: the file at variable.musiquepar must exist and have
        ' a first line, or the load throws here.
        srr3 = IO.File.ReadAllLines((variable.musiquepar))

        ' Only a first line that converts to 1 shows PictureBox5. Any other number hides it, so
        ' its visibility is set on every load whatever its designer state.
        If srr3(0) = 1 Then
            PictureBox5.Show()
        Else
            PictureBox5.Hide()
        End If

        ' Shows the player's current volume as a percentage string. For example, a volume of 50
        ' gives "50%". This is set after theming, so it changes only the text and not the colours.
        Label3.Text = AxWindowsMediaPlayer1.settings.volume & "%"

        Dim srr5() As String
        ' The first line of the file at variable.comtpeco2 picks the branch below. Like the other
        ' files, it must exist and have at least one line.
        srr5 = IO.File.ReadAllLines((variable.comtpeco2))

        ' Only a value that converts to 0 takes this branch. Any other number, such as 1, goes to
        ' the Else branch and reads the file at variable.compteco.
        If srr5(0) = 0 Then
            MisEnLigneToolStripMenuItem.Visible = False
            ' TabPage9 is removed from TabControl2 rather than hidden, so it is no longer part of
            ' that tab control for the rest of this form's life.
            TabControl2.TabPages.Remove(TabPage9)
            ' ftp() is called last in this branch, after the menu item and tab page have been
            ' changed.
            ftp()
        Else
            ' Visible is set to True explicitly, so the menu item is shown in this branch whatever
            ' its designer state.
            MisEnLigneToolStripMenuItem.Visible = True
            Dim srr6() As String
            ' The file at variable.compteco is read only in this branch, so it needs to exist only
            ' when the value in the file at variable.comtpeco2 is not 0.
            srr6 = IO.File.ReadAllLines((variable.compteco))
            ' nomutilisateur takes the first line of that file before vérifico() is called, so it
            ' already holds that text when the call starts.
            nomutilisateur = srr6(0)
            ' vérifico() runs as the last step of the load, after all colours, visibility and
            ' nomutilisateur have been set.
            vérifico()

        End If


    End Sub


End Class
