Imports WMPLib
Imports System.IO.Compression
Imports libvideo.FFMPEG
Imports libvideo
Imports System.Drawing.Drawing2D
Imports WMPLib.WindowsMediaPlayer
Imports Microsoft.Web.WebView2.Core
Imports WinFormAnimation
Imports Microsoft.Web.WebView2.WinForms
Partial Public Class Form12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. It applies the theme named on the first line of the file at
    ''' théme, then reads the file at settings3 to restore the volume, the visibility of TextBox1
    ''' and ListBox1, and TopMost. Both files are read with no existence or length check. A missing
    ''' file, an empty theme file, or a settings file with fewer than four lines throws before the
    ''' form finishes loading.
    ''' </summary>
    Private Sub Form12_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only t(0) is used, and any further lines in the theme file are ignored. An empty file
        ' gives a zero-length array, so t(0) throws IndexOutOfRangeException.
        Dim t = System.IO.File.ReadAllLines(théme)
        ' Comparing the string t(0) with the number 2 converts the string to a number. So a line
        ' such as "2.0" also matches, and a line that is not numeric throws InvalidCastException.
        ' The value 2 selects the fixed dark grey theme, and 3 selects colours and icons taken
        ' from Form1. Any other number leaves the designer colours and images untouched, because
        ' the final Else is empty.
        If t(0) = 2 Then
            ' The dark theme uses one grey, RGB 64,64,64, for every background and white for every
            ' text colour. Controls not listed in this branch keep their designer colours. A menu
            ' item added to the form has to be added here and in the theme 3 branch, or it stands
            ' out against the themed menus.
            PlaylistStoreToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PlaylistStoreToolStripMenuItem.ForeColor = Color.White

            ' Only the form background is set here. The menu strip's own background is set further
            ' down through MenuStrip1, which is separate from the background of each item.
            Me.BackColor = Color.FromArgb(64, 64, 64)

            ' The three-argument Color.FromArgb takes red, green and blue and sets alpha to 255,
            ' so every background in this branch is fully opaque. That matters because a form
            ' throws ArgumentException when its BackColor has alpha below 255. The fixed grey can
            ' never trigger that, and this branch reads nothing from Form1, so it does not depend
            ' on Form1's colour fields.
            ImporterUnePlaylistToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ' Color.White is a named colour. Its channels equal Color.FromArgb(255, 255, 255), but
            ' the two do not compare equal with = or Equals, because Color equality also checks
            ' whether the value came from a known colour name. Code that tests a control's
            ' ForeColor against a colour built from numbers will not match the white set here.
            ' Compare the ToArgb() values instead.
            ImporterUnePlaylistToolStripMenuItem.ForeColor = Color.White

            ' Each Color.FromArgb call returns a new Color structure, so no control shares a
            ' colour object with another. If one item's BackColor is changed later from anywhere
            ' else, every other item in this list keeps the grey it got here.
            ExporterUnePlaylistToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ExporterUnePlaylistToolStripMenuItem.ForeColor = Color.White

            ' Each assignment touches only the item named on its own line. Setting the colour of
            ' one menu item sets nothing on any other item, so every top-level menu and every
            ' drop-down entry that should follow the theme has its own pair of lines in this list.
            PlaylistToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PlaylistToolStripMenuItem.ForeColor = Color.White

            OuvrirUnePlaylistToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OuvrirUnePlaylistToolStripMenuItem.ForeColor = Color.White

            CréerToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            CréerToolStripMenuItem.ForeColor = Color.White

            ModifierToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ModifierToolStripMenuItem.ForeColor = Color.White

            SupprimerToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            SupprimerToolStripMenuItem.ForeColor = Color.White

            ' The code reaches this item only through its exact designer name, spelling included.
            ' If the item is renamed in the designer, the lines here and in the theme 3 branch
            ' stop compiling until both are updated to the new name.
            AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.ForeColor = Color.White

            ' Label1 gets its white text here and its grey background further down, next to the
            ' picture boxes.
            Label1.ForeColor = Color.White
            ' Button1 and Button2 get both colours set directly. A control whose BackColor was
            ' never set takes its parent's BackColor, so controls sitting directly on the form and
            ' missing from this list still pick up the grey from Me.BackColor. Controls given a
            ' colour in the designer keep that colour.
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            Button1.ForeColor = Color.White
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
            ' A ListBox or TextBox whose BackColor is unset does not take the parent's background.
            ' It falls back to the system window colour instead. That is why ListBox1, TextBox1
            ' and TextBox2 have their own BackColor lines and do not rely on the form colour set
            ' earlier.
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White
            ' TextBox1 is coloured even though the settings file may hide it at the end of this
            ' method, and TextBox2 is always hidden there. Hiding a control does not reset its
            ' colours, so either box shows the theme as soon as other code makes it visible.
            TextBox1.BackColor = Color.FromArgb(64, 64, 64)
            TextBox1.ForeColor = Color.White
            TextBox2.BackColor = Color.FromArgb(64, 64, 64)
            TextBox2.ForeColor = Color.White
            ' A PictureBox's BackColor fills the area its image does not cover and shows through
            ' any transparent pixels. Icons with transparent edges therefore sit on the grey
            ' rather than on the designer colour.
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)

            ' Only the background of the track bar changes in the dark theme. Its track colours
            ' keep their designer values, unlike theme 3, which recolours the track from Form1.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(64, 64, 64)


            FichierToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            FichierToolStripMenuItem.ForeColor = Color.White

            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.White

            OptionToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OptionToolStripMenuItem.ForeColor = Color.White

            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.White

            QuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitterToolStripMenuItem.ForeColor = Color.White

            QuitterLaPlaylistToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitterLaPlaylistToolStripMenuItem.ForeColor = Color.White

            ToutQuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ToutQuitterToolStripMenuItem.ForeColor = Color.White

            ' FenêtreToolStripMenuItem, MédiaToolStripMenuItem, CréerToolStripMenuItem and the
            ' théme variable all contain accented letters, which Visual Basic accepts in names.
            ' The source file has to be saved in an encoding that keeps those letters, such as
            ' UTF-8, or these names no longer match their declarations.
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            FenêtreToolStripMenuItem.ForeColor = Color.White

            AgrnadireToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AgrnadireToolStripMenuItem.ForeColor = Color.White

            NormalToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            NormalToolStripMenuItem.ForeColor = Color.White

            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MinimiserToolStripMenuItem.ForeColor = Color.White

            MédiaToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MédiaToolStripMenuItem.ForeColor = Color.White

            VolumeToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VolumeToolStripMenuItem.ForeColor = Color.White

            InformationDuMédiaToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            InformationDuMédiaToolStripMenuItem.ForeColor = Color.White

            ' Play, Pause and Stop, like Vitesse and Aller below, are coloured here while still
            ' enabled. The end of this method disables them. Disabling an item does not undo these
            ' assignments, so the colours are already in place once other code enables the items
            ' again.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PlayToolStripMenuItem.ForeColor = Color.White

            PauseToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PauseToolStripMenuItem.ForeColor = Color.White

            StopToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            StopToolStripMenuItem.ForeColor = Color.White

            VitesseToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VitesseToolStripMenuItem.ForeColor = Color.White

            AllerToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AllerToolStripMenuItem.ForeColor = Color.White

            OuvrirUnDosierToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OuvrirUnDosierToolStripMenuItem.ForeColor = Color.White

            FichierToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)

            ' MenuStrip1 is the bar behind the top-level items. Items with their own BackColor
            ' draw over it, so both have to be set for a uniform colour.
            MenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
            ' PictureBox3 and PictureBox6 get the grey here even though both are hidden before
            ' this method returns. Their background is therefore already themed whenever they are
            ' shown.
            PictureBox3.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox4.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox5.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox6.BackColor = Color.FromArgb(64, 64, 64)
            Label1.BackColor = Color.FromArgb(64, 64, 64)
            Label1.ForeColor = Color.White
            ' VolumeToolStripMenuItem1 is a different item from VolumeToolStripMenuItem above, and
            ' each needs its own colours.
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(64, 64, 64)
            VolumeToolStripMenuItem1.ForeColor = Color.White
            ' In this theme the mute item keeps its designer image. Only theme 3 replaces its
            ' image, using Form1.PictureBox8, and here only its two colours change.
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VolumeMuteToolStripMenuItem.ForeColor = Color.White
            ' The items A10 to A100 all get the same grey and white pair. Each one is listed by
            ' name, so renaming or removing one in the designer breaks the build here and in the
            ' theme 3 branch.
            A10ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A10ToolStripMenuItem.ForeColor = Color.White
            A20ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A20ToolStripMenuItem.ForeColor = Color.White
            A30ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A30ToolStripMenuItem.ForeColor = Color.White
            A40ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A40ToolStripMenuItem.ForeColor = Color.White
            A50ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A50ToolStripMenuItem.ForeColor = Color.White
            A60ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A60ToolStripMenuItem.ForeColor = Color.White
            A70ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A70ToolStripMenuItem.ForeColor = Color.White
            A80ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A80ToolStripMenuItem.ForeColor = Color.White
            A90ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A90ToolStripMenuItem.ForeColor = Color.White
            A100ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ' After A100 the branch moves on to the numbered items. An A item added later in the
            ' designer gets no colour from this method until a pair of lines is written for it
            ' here and in theme 3. Until then it shows its designer colours against the grey menu.
            A100ToolStripMenuItem.ForeColor = Color.White
            ' The numbered items ToolStripMenuItem2 to ToolStripMenuItem101 are coloured one by
            ' one in an unbroken run. The theme 3 branch repeats the same run, so a new number in
            ' the designer needs a line in both branches.
            ToolStripMenuItem2.BackColor = Color.FromArgb(64, 64, 64)
            ' The run covers ToolStripMenuItem2 through ToolStripMenuItem101, which is 100 items
            ' and 200 assignments, always BackColor first and then ForeColor. The order inside the
            ' run does not affect the result, because each line touches only its own item.
            ToolStripMenuItem2.ForeColor = Color.White
            ToolStripMenuItem3.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem3.ForeColor = Color.White
            ToolStripMenuItem4.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem4.ForeColor = Color.White
            ToolStripMenuItem5.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem5.ForeColor = Color.White
            ToolStripMenuItem6.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem6.ForeColor = Color.White
            ToolStripMenuItem7.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem7.ForeColor = Color.White
            ToolStripMenuItem8.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem8.ForeColor = Color.White
            ToolStripMenuItem9.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem9.ForeColor = Color.White
            ToolStripMenuItem10.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem10.ForeColor = Color.White
            ToolStripMenuItem11.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem11.ForeColor = Color.White
            ToolStripMenuItem12.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem12.ForeColor = Color.White
            ToolStripMenuItem13.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem13.ForeColor = Color.White
            ToolStripMenuItem14.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem14.ForeColor = Color.White
            ToolStripMenuItem15.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem15.ForeColor = Color.White
            ToolStripMenuItem16.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem16.ForeColor = Color.White
            ToolStripMenuItem17.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem17.ForeColor = Color.White
            ToolStripMenuItem18.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem18.ForeColor = Color.White
            ToolStripMenuItem19.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem19.ForeColor = Color.White
            ToolStripMenuItem20.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem20.ForeColor = Color.White
            ToolStripMenuItem21.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem21.ForeColor = Color.White
            ToolStripMenuItem22.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem22.ForeColor = Color.White
            ToolStripMenuItem23.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem23.ForeColor = Color.White
            ToolStripMenuItem24.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem24.ForeColor = Color.White
            ToolStripMenuItem25.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem25.ForeColor = Color.White
            ToolStripMenuItem26.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem26.ForeColor = Color.White
            ToolStripMenuItem27.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem27.ForeColor = Color.White
            ToolStripMenuItem28.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem28.ForeColor = Color.White
            ToolStripMenuItem29.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem29.ForeColor = Color.White
            ToolStripMenuItem30.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem30.ForeColor = Color.White
            ToolStripMenuItem31.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem31.ForeColor = Color.White
            ToolStripMenuItem32.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem32.ForeColor = Color.White
            ToolStripMenuItem33.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem33.ForeColor = Color.White
            ToolStripMenuItem34.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem34.ForeColor = Color.White
            ToolStripMenuItem35.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem35.ForeColor = Color.White
            ToolStripMenuItem36.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem36.ForeColor = Color.White
            ToolStripMenuItem37.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem37.ForeColor = Color.White
            ToolStripMenuItem38.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem38.ForeColor = Color.White
            ToolStripMenuItem39.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem39.ForeColor = Color.White
            ToolStripMenuItem40.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem40.ForeColor = Color.White
            ToolStripMenuItem41.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem41.ForeColor = Color.White
            ToolStripMenuItem42.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem42.ForeColor = Color.White
            ToolStripMenuItem43.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem43.ForeColor = Color.White
            ToolStripMenuItem44.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem44.ForeColor = Color.White
            ToolStripMenuItem45.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem45.ForeColor = Color.White
            ToolStripMenuItem46.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem46.ForeColor = Color.White
            ToolStripMenuItem47.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem47.ForeColor = Color.White
            ToolStripMenuItem48.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem48.ForeColor = Color.White
            ToolStripMenuItem49.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem49.ForeColor = Color.White
            ToolStripMenuItem50.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem50.ForeColor = Color.White
            ToolStripMenuItem51.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem51.ForeColor = Color.White
            ' Only colours change in this run. The text, images, checked state and enabled state
            ' of these items stay as the designer left them, in both theme branches.
            ToolStripMenuItem52.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem52.ForeColor = Color.White
            ToolStripMenuItem53.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem53.ForeColor = Color.White
            ToolStripMenuItem54.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem54.ForeColor = Color.White
            ToolStripMenuItem55.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem55.ForeColor = Color.White
            ToolStripMenuItem56.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem56.ForeColor = Color.White
            ToolStripMenuItem57.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem57.ForeColor = Color.White
            ToolStripMenuItem58.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem58.ForeColor = Color.White
            ToolStripMenuItem59.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem59.ForeColor = Color.White
            ToolStripMenuItem60.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem60.ForeColor = Color.White
            ToolStripMenuItem61.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem61.ForeColor = Color.White
            ToolStripMenuItem62.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem62.ForeColor = Color.White
            ToolStripMenuItem63.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem63.ForeColor = Color.White
            ToolStripMenuItem64.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem64.ForeColor = Color.White
            ToolStripMenuItem65.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem65.ForeColor = Color.White
            ToolStripMenuItem66.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem66.ForeColor = Color.White
            ToolStripMenuItem67.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem67.ForeColor = Color.White
            ToolStripMenuItem68.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem68.ForeColor = Color.White
            ToolStripMenuItem69.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem69.ForeColor = Color.White
            ToolStripMenuItem70.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem70.ForeColor = Color.White
            ToolStripMenuItem71.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem71.ForeColor = Color.White
            ToolStripMenuItem72.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem72.ForeColor = Color.White
            ToolStripMenuItem73.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem73.ForeColor = Color.White
            ToolStripMenuItem74.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem74.ForeColor = Color.White
            ToolStripMenuItem75.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem75.ForeColor = Color.White
            ToolStripMenuItem76.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem76.ForeColor = Color.White
            ToolStripMenuItem77.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem77.ForeColor = Color.White
            ToolStripMenuItem78.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem78.ForeColor = Color.White
            ToolStripMenuItem79.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem79.ForeColor = Color.White
            ToolStripMenuItem80.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem80.ForeColor = Color.White
            ToolStripMenuItem81.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem81.ForeColor = Color.White
            ToolStripMenuItem82.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem82.ForeColor = Color.White
            ToolStripMenuItem83.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem83.ForeColor = Color.White
            ToolStripMenuItem84.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem84.ForeColor = Color.White
            ToolStripMenuItem85.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem85.ForeColor = Color.White
            ToolStripMenuItem86.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem86.ForeColor = Color.White
            ToolStripMenuItem87.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem87.ForeColor = Color.White
            ToolStripMenuItem88.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem88.ForeColor = Color.White
            ToolStripMenuItem89.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem89.ForeColor = Color.White
            ToolStripMenuItem90.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem90.ForeColor = Color.White
            ToolStripMenuItem91.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem91.ForeColor = Color.White
            ToolStripMenuItem92.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem92.ForeColor = Color.White
            ToolStripMenuItem93.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem93.ForeColor = Color.White
            ToolStripMenuItem94.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem94.ForeColor = Color.White
            ToolStripMenuItem95.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem95.ForeColor = Color.White
            ToolStripMenuItem96.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem96.ForeColor = Color.White
            ToolStripMenuItem97.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem97.ForeColor = Color.White
            ToolStripMenuItem98.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem98.ForeColor = Color.White
            ToolStripMenuItem99.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem99.ForeColor = Color.White
            ToolStripMenuItem100.BackColor = Color.FromArgb(64, 64, 64)
            ToolStripMenuItem100.ForeColor = Color.White
            ToolStripMenuItem101.BackColor = Color.FromArgb(64, 64, 64)
            ' The numbering of this run starts at 2, so no item named with the number 1 is
            ' coloured by this method in either theme.
            ToolStripMenuItem101.ForeColor = Color.White
            ' PictureBox7 and PictureBox8 are coloured last in both theme branches. In theme 3
            ' they also receive images taken from Form1's two Guna buttons.
            PictureBox7.BackColor = Color.FromArgb(64, 64, 64)
            ' The dark theme assigns no Image anywhere. Every icon on the form and in the menus
            ' stays as the designer set it, and only theme 3 swaps icons.
            PictureBox8.BackColor = Color.FromArgb(64, 64, 64)
        ElseIf t(0) = 3 Then
            ' Theme 3 copies icons and colours from the current state of Form1, not from the theme
            ' file. Form1's picture boxes, buttons and colour fields must already hold their
            ' values when this form loads. Otherwise the images are whatever Form1 has at that
            ' moment, and the colours are built from whatever its fields contain.
            PictureBox4.Image = Form1.PictureBox7.Image
            ' Form1 here is the form's default instance. Reading Form1.PictureBox7 creates that
            ' instance if it does not exist yet, and in that case the images are the ones from
            ' Form1's designer. If the running Form1 was created with New rather than through the
            ' default instance, this reads a different object, and that window's runtime changes
            ' are not seen here.
            PlayToolStripMenuItem.Image = Form1.PictureBox7.Image
            ' PictureBox3 receives the pause icon but is hidden at the end of this method, while
            ' PictureBox4 with the play icon stays visible. The form therefore opens showing play.
            PictureBox3.Image = Form1.PictureBox4.Image
            ' Assigning an Image passes the same object, not a copy. The picture box, the menu
            ' item and Form1's control all draw one Image, so disposing it through any of them
            ' affects the others.
            PauseToolStripMenuItem.Image = Form1.PictureBox4.Image
            ' Each icon is set on a picture box and on the matching menu item, so both show the
            ' same image. The pairs here are PictureBox4 with Play, PictureBox3 with Pause and
            ' PictureBox5 with Stop. They map to Form1's PictureBox7, PictureBox4 and PictureBox5,
            ' so the numbers do not correspond one to one between the two forms.
            PictureBox5.Image = Form1.PictureBox5.Image
            StopToolStripMenuItem.Image = Form1.PictureBox5.Image

            ' PictureBox6 and the mute item both take Form1.PictureBox8's image. PictureBox6 is
            ' hidden later in this method anyway, so the image only appears once something calls
            ' Show on it.
            PictureBox6.Image = Form1.PictureBox8.Image
            ' If Form1.PictureBox8 has no image, both targets receive Nothing, which clears their
            ' image without throwing. The same holds for every Image assignment in this block.
            VolumeMuteToolStripMenuItem.Image = Form1.PictureBox8.Image

            ' These two picture boxes take their icons from Form1's Guna buttons, not from its
            ' picture boxes. Note the crossed order: PictureBox7 takes GunaAdvenceButton2 and
            ' PictureBox8 takes GunaAdvenceButton1.
            PictureBox7.Image = Form1.GunaAdvenceButton2.Image
            ' All six image copies run before the first colour is built from Form1's fields. If a
            ' later FromArgb call throws, the icons are already swapped while the colours are
            ' applied only partly or not at all.
            PictureBox8.Image = Form1.GunaAdvenceButton1.Image

            ' Color.FromArgb takes alpha first, then red, green and blue, and each must lie
            ' between 0 and 255. A value outside that range throws ArgumentException and stops the
            ' load. For example, A=255, R=0, G=120, B=215 gives an opaque blue. An A of 0 would
            ' make the colour fully transparent.
            GunaMetroTrackBar1.TrackColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' Each call reads the four trackparpro fields again and builds the same colour. For
            ' example, A=255, R=30, G=144, B=255 makes the track, hover and pressed colours all
            ' equal to opaque 30,144,255.
            GunaMetroTrackBar1.TrackHoverColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' If any trackparpro value lies outside 0 to 255, the throw happens at TrackColor,
            ' before these lines. The track bar then keeps its designer hover and pressed colours,
            ' and nothing after that point in the branch runs.
            GunaMetroTrackBar1.TrackPressedColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' The idle colour comes from the trackparcolor fields. The track, hover and pressed
            ' colours above all come from the trackparpro fields, so hovering or pressing does not
            ' change the look of the filled track.
            GunaMetroTrackBar1.TrackIdleColor = Color.FromArgb(Form1.trackparcolorA, Form1.trackparcolorR, Form1.trackparcolorG, Form1.trackparcolorB)

            ' From here on, every background uses Form1's colorback fields and every text colour
            ' uses its themeforecolo fields. It is the same list of controls as the dark theme, so
            ' the two branches have to be kept in step.
            PlaylistStoreToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PlaylistStoreToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' Me.BackColor is built from the same four fields as every other background here.
            ' Changing Form1's fields after this form has loaded does not recolour it, because the
            ' colours are only read in this Load handler.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' The form background set just above rejects any colour whose alpha is below 255,
            ' because a form throws ArgumentException for a transparent background. So colorbackA
            ' has to be 255 for the load to get past Me.BackColor. With colorbackA = 128,
            ' PlaylistStoreToolStripMenuItem ends up with its colours, but no control after it
            ' does.
            ImporterUnePlaylistToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' The themeforecolo fields are first read two assignments earlier, for
            ' PlaylistStoreToolStripMenuItem's text. A value outside 0 to 255 throws there. That
            ' item is left with its new background, and everything after it, this line included,
            ' keeps its designer colours.
            ImporterUnePlaylistToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ExporterUnePlaylistToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ExporterUnePlaylistToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' Each line in this branch calls Color.FromArgb once and reads four of Form1's fields,
            ' which comes to more than two hundred calls. Every call returns the same colour as
            ' long as those fields keep their values during the load.
            PlaylistToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PlaylistToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            OuvrirUnePlaylistToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirUnePlaylistToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            CréerToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CréerToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ModifierToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ModifierToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            SupprimerToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            SupprimerToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)


            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' The background of the track bar follows the form background. Its track colours were
            ' set above from the separate trackpar fields.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)


            FichierToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            FichierToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            OptionToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            QuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            QuitterLaPlaylistToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitterLaPlaylistToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ToutQuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToutQuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            FenêtreToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            AgrnadireToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AgrnadireToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            NormalToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            NormalToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinimiserToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            MédiaToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MédiaToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            VolumeToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            InformationDuMédiaToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            InformationDuMédiaToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' PlayToolStripMenuItem got its image at the top of this branch and gets its colours
            ' here. The image and colour assignments do not depend on each other, so moving either
            ' block does not change the result.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PlayToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            PauseToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PauseToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            StopToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            StopToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            VitesseToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VitesseToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            AllerToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AllerToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            OuvrirUnDosierToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirUnDosierToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            FichierToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' The menu strip background is set as well as each item's. Items with no BackColor of
            ' their own in this branch show the strip colour.
            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' The picture boxes holding Form1's icons get the colorback colour, so the transparent
            ' parts of each icon show that colour, just as the grey shows through in the dark
            ' theme.
            PictureBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeToolStripMenuItem1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' This item received Form1.PictureBox8's image at the top of the branch. Here only its
            ' colours change, and its image stays as assigned there.
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeMuteToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' The items A10 to A100 take the same custom pair, in the same order as in the dark
            ' theme.
            A10ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A10ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A20ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A20ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A30ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A30ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A40ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A40ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A50ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A50ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A60ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A60ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A70ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A70ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A80ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A80ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A90ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A90ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A100ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A100ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' The numbered items 2 to 101 repeat the run from the dark theme, with Form1's colours
            ' in place of the fixed grey and white.
            ToolStripMenuItem2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Once the first colorback and themeforecolo calls have succeeded, the remaining lines
            ' in this run cannot fail on range, because they pass the same already-accepted field
            ' values to Color.FromArgb.
            ToolStripMenuItem2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem10.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem11.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem12.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem14.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem15.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem16.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem16.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem17.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem17.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem18.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem18.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem19.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem19.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem20.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem20.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem21.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem21.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem22.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem22.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem23.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem23.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem24.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem24.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem25.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem25.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem26.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem26.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem27.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem27.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem28.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem28.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem29.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem29.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem30.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem30.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem31.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem31.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem32.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem32.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem33.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem33.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem34.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem34.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem35.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem35.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem36.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem36.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem37.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem37.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem38.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem38.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem39.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem39.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem40.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem40.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem41.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem41.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem42.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem42.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem43.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem43.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem44.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem44.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem45.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem45.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem46.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem46.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem47.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem47.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem48.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem48.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem49.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem49.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem50.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem50.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem51.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem51.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem52.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem52.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem53.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem53.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem54.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem54.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem55.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem55.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem56.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem56.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem57.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem57.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem58.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem58.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem59.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem59.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem60.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem60.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem61.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem61.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem62.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem62.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem63.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem63.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem64.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem64.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem65.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem65.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem66.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem66.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem67.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem67.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem68.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem68.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem69.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem69.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem70.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem70.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem71.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem71.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem72.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem72.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem73.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem73.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem74.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem74.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem75.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem75.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem76.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem76.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem77.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem77.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem78.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem78.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem79.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem79.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem80.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem80.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem81.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem81.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem82.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem82.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem83.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem83.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem84.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem84.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem85.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem85.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem86.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem86.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem87.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem87.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem88.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem88.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem89.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem89.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem90.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem90.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem91.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem91.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem92.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem92.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem93.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem93.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem94.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem94.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem95.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem95.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem96.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem96.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem97.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem97.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem98.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem98.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem99.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem99.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem100.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem100.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToolStripMenuItem101.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToolStripMenuItem101.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' PictureBox7 and PictureBox8 received their images at the start of this branch. Only
            ' their backgrounds are set here.
            PictureBox7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Any theme number other than 2 or 3 skips both branches. For example, a first line of
            ' 1 or 5 opens the form with designer colours and images, while still hiding the same
            ' boxes and applying the settings file below.
            PictureBox8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
        Else
        End If
        ' These controls are hidden after the theme is applied, whatever theme was chosen. Theme 3
        ' still loads images into PictureBox6 and PictureBox3, so those images are ready once
        ' something shows the boxes. PictureBox4 and PictureBox5 stay visible.
        PictureBox6.Hide()
        ' Hide sets Visible to False. During Load the form itself has not been shown yet, so these
        ' boxes never appear when the form opens.
        PictureBox3.Hide()
        ' TextBox2 is always hidden on load, while TextBox1's visibility comes from the settings
        ' file below.
        TextBox2.Hide()
        ' Turns off the player control's built-in right-click menu, so right-clicking the video
        ' area opens no menu of its own.
        AxWindowsMediaPlayer1.enableContextMenu = False
        ' The label first shows the player's current volume. If the saved volume is 0, this is the
        ' text that stays, because the restore below is skipped.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        ' Play, pause, stop, Aller and Vitesse start disabled. Nothing in this method enables them
        ' again.
        PlayToolStripMenuItem.Enabled = False
        ' Disabled menu items ignore both clicks and their shortcut keys. The handlers behind
        ' Play, Pause, Stop, Aller and Vitesse therefore cannot be reached through these items
        ' until other code sets Enabled back to True.
        PauseToolStripMenuItem.Enabled = False
        StopToolStripMenuItem.Enabled = False
        AllerToolStripMenuItem.Enabled = False
        VitesseToolStripMenuItem.Enabled = False
        ' File.ReadAllLines reads the whole file and closes it before returning, so the file is
        ' not held open while the form runs. A final line break adds no extra entry, so a
        ' four-line file that ends with a newline still gives z.Length = 4.
        Dim z = System.IO.File.ReadAllLines(settings3)
        ' A saved volume of 0 counts as "not set" rather than as silence. The player keeps its
        ' current volume and the label set above is left unchanged, so a saved value of 0 never
        ' mutes the player at load.
        If Not z(0) = 0 Then
            ' The string from the file is converted implicitly to the player's integer volume. The
            ' value is passed on as read, with no range check in this code.
            AxWindowsMediaPlayer1.settings.volume = z(0)
            ' Reading settings.volume back, instead of reusing z(0), makes the label show the
            ' value the player reports. The Windows Media Player control measures volume from 0 to
            ' 100. With a file line of "40", the player is set to 40 and the label reads "volume:
            ' 40%".
            Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        End If
        ' Only a value equal to 1 shows TextBox1. Any other number, including 0 or 2, hides it.
        If z(1) = 1 Then
            ' z(1) goes through the same string-to-number conversion as the theme line. So "1" and
            ' "01" both show TextBox1, while "0" hides it. A non-numeric line throws
            ' InvalidCastException before ListBox1 and TopMost are applied, although the volume
            ' has already been set.
            TextBox1.Show()
        Else
            ' Hide is called here rather than leaving TextBox1 as the designer set it. The file
            ' therefore decides its visibility on every load, whatever the designer's Visible
            ' value is.
            TextBox1.Hide()
        End If
        ' Same rule for ListBox1: 1 shows it, any other number hides it.
        If z(2) = 1 Then
            ' Showing ListBox1 does not fill it. This method adds no entries, so the list appears
            ' holding whatever it already contains.
            ListBox1.Show()
        Else
            ListBox1.Hide()
        End If
        ' 1 keeps this form above other windows, and any other number turns that off. The value is
        ' applied on every load, so a TopMost set earlier in the designer is overridden.
        If z(3) = 1 Then
            ' A TopMost value set before the form is first shown takes effect as the form opens.
            ' With z(3) equal to "1", the window stays above other windows that are not topmost,
            ' even while another application is active.
            TopMost = True
        Else
            ' Setting False explicitly, like the Hide calls above, lets the file switch the
            ' setting off again on the next load. Each of the four settings lines is applied on
            ' its own, without depending on the others.
            TopMost = False
        End If
    End Sub

End Class
