Partial Class Form21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the form's start-up steps in a fixed order: theme, helper setting, dictation list,
    ''' volume, then playback items. Each step reads a file or folder that can throw, and a failure
    ''' skips every step after it.
    ''' </summary>
    Private Sub Form21_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first line of the theme file is read. A missing file throws
        ' FileNotFoundException. A file with no lines has no strings(0), so the comparison below
        ' throws IndexOutOfRangeException.
        Dim strings() As String = System.IO.File.ReadAllLines(variable.théme)
        ' The first line is a String compared with an Integer, so Visual Basic converts the text
        ' to a number first. Any text that converts to 2 selects the dark theme, 3 selects the
        ' custom theme, and text that is not a number throws InvalidCastException. Any other
        ' number falls through to the empty Else branch, and the controls keep their designer
        ' colours.
        If strings(0) = 2 Then
            ' The dark branch begins with the form itself. The three-argument Color.FromArgb sets
            ' alpha to 255, so (64, 64, 64) is the same opaque grey as FromArgb(255, 64, 64, 64).
            ' Every colour in this branch is an opaque constant, so unlike the custom branch
            ' nothing here can reject its value. Choosing the dark theme therefore cannot stop the
            ' handler before the second settings file is read.
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ' Dark theme: every control gets a 64, 64, 64 background and white text, each set on
            ' its own line. Changing the shade means editing every line in this branch.
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            ' Color.White has all four components at 255, giving full white text on the 64 grey
            ' background. Text and background are separate properties. A control given only one of
            ' them keeps its designer value for the other, so new controls need both lines.
            Button1.ForeColor = Color.White
            ' Button2 gets exactly the same pair of colours as Button1. The two buttons share no
            ' style object. Changing how one button looks means editing its pair here and its pair
            ' in the custom branch.
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            Button2.ForeColor = Color.White
            ' Label1 gets its text colour here, but its background is set further down, after the
            ' track bar. Both lines belong to the same control and must change together. This
            ' label later shows the volume text written at the end of the handler.
            Label1.ForeColor = Color.White
            ' PictureBox1 gets only a background colour in both branches. Nothing in this handler
            ' assigns it an image or changes whether it is visible.
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
            ' In the dark theme PictureBox2 keeps its designer image. Only the background changes,
            ' and it shows wherever the image leaves the box uncovered.
            PictureBox2.BackColor = Color.FromArgb(64, 64, 64)
            ' PictureBox3 is the box shown at the end of the handler. Its background is set here
            ' so that it matches the form once it is shown.
            PictureBox3.BackColor = Color.FromArgb(64, 64, 64)
            ' PictureBox4 also gets only a background here. An image is assigned to it only in the
            ' custom branch.
            PictureBox4.BackColor = Color.FromArgb(64, 64, 64)
            ' Each menu item, including those in drop-downs, is coloured by name below. An item
            ' added to the menu needs matching lines in both branches, or it keeps its designer
            ' colours.
            MenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            ' The strip's own text colour is set here, and every item below also gets explicit
            ' colours. The result therefore does not depend on whether an item takes its colours
            ' from the strip.
            MenuStrip1.ForeColor = Color.White
            ' In the dark theme the track bar gets only a background colour; its track colours
            ' stay as designed.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(64, 64, 64)
            ' The order of these assignments does not matter. Each line sets one independent
            ' property on one control, and no later line reads an earlier one.
            Label1.BackColor = Color.FromArgb(64, 64, 64)
            ' Item colours set the item's normal look only. The highlight painted while the
            ' pointer rests on an item comes from the strip's renderer, which this handler leaves
            ' unchanged.
            OuvrirLéditeurDeTexteToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OuvrirLéditeurDeTexteToolStripMenuItem.ForeColor = Color.White
            ' Each menu item gets a BackColor line followed directly by a ForeColor line. Keeping
            ' each pair together makes it easy to see an item that has only one of the two.
            LireUnTexteToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            LireUnTexteToolStripMenuItem.ForeColor = Color.White
            QuitterDictéeToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitterDictéeToolStripMenuItem.ForeColor = Color.White
            ToutQuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ToutQuitterToolStripMenuItem.ForeColor = Color.White
            QuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitterToolStripMenuItem.ForeColor = Color.White
            ' AjouterUneDictéeToolStripMenuItem is coloured like the others. Its name stands as
            ' the designer declared it, and every reference here must match that name exactly, or
            ' the handler will not compile.
            AjouterUneDictéeToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AjouterUneDictéeToolStripMenuItem.ForeColor = Color.White
            ' In the dark theme the play item gets colours only and keeps its designer image.
            ' Whatever the theme, it ends the handler disabled by the steps at the bottom.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PlayToolStripMenuItem.ForeColor = Color.White
            DictéToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            DictéToolStripMenuItem.ForeColor = Color.White
            SuppirmerUneDictéeToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            SuppirmerUneDictéeToolStripMenuItem.ForeColor = Color.White
            ' PausseToolStripMenuItem, like the play and stop items, gets its image only in the
            ' custom branch. It is disabled at the end of the handler whichever branch ran.
            PausseToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PausseToolStripMenuItem.ForeColor = Color.White
            StopToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            StopToolStripMenuItem.ForeColor = Color.White
            ' VolumeToolStripMenuItem and VolumeToolStripMenuItem1 further down are two separate
            ' fields. Colouring one has no effect on the other, so both need their own pair of
            ' lines.
            VolumeToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VolumeToolStripMenuItem.ForeColor = Color.White
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            FenêtreToolStripMenuItem.ForeColor = Color.White
            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MinimiserToolStripMenuItem.ForeColor = Color.White
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(64, 64, 64)
            VolumeToolStripMenuItem1.ForeColor = Color.White
            ' In the dark theme the mute item keeps its designer image. The custom branch replaces
            ' that image from Form1.PictureBox8.
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VolumeMuteToolStripMenuItem.ForeColor = Color.White
            ' The ten items A10 to A100 are themed one after another. Their names step by 10, and
            ' each takes two lines here and two in the custom branch.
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
            A100ToolStripMenuItem.ForeColor = Color.White
            ' ToolStripMenuItem2 to ToolStripMenuItem101 are themed one by one with no loop.
            ' Adding, removing or renumbering one means editing this branch and the custom branch
            ' together.
            ToolStripMenuItem2.BackColor = Color.FromArgb(64, 64, 64)
            ' Deleting any of these numbered items in the designer removes its field. Its two
            ' lines here and its two lines in the custom branch then stop compiling until they are
            ' removed too.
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
            ' Even halfway down the list, each item still gets its colours from its own literal
            ' Color.FromArgb call. No shared colour variable exists in this branch.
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
            ' ToolStripMenuItem101 is the last numbered item handled here. An item numbered beyond
            ' it would keep its designer colours in the dark theme.
            ToolStripMenuItem101.ForeColor = Color.White
        ElseIf strings(0) = 3 Then
            ' Images and track colours are set only in this custom branch; the dark theme keeps
            ' the designer images and track colours. Form1 here is the default instance, so the
            ' images are whatever that form's picture boxes hold at this moment.
            PictureBox3.Image = Form1.PictureBox7.Image
            ' The menu item takes its image from the picture box assigned on the line above. That
            ' assignment must stay first, or the item gets the old picture.
            PlayToolStripMenuItem.Image = PictureBox3.Image
            ' The local box numbers do not match the Form1 box numbers. PictureBox3 takes its
            ' image from PictureBox7, PictureBox2 from PictureBox4, and PictureBox4 from
            ' PictureBox5. When changing these lines, follow this mapping and not the matching
            ' number.
            PictureBox2.Image = Form1.PictureBox4.Image
            ' The pause item reads PictureBox2 after the line above has filled it, the same
            ' ordering rule as for the play pair. Swapping the two lines would give the item
            ' PictureBox2's designer image.
            PausseToolStripMenuItem.Image = PictureBox2.Image
            ' PictureBox4 takes the image held by Form1.PictureBox5. If that box holds no image,
            ' PictureBox4 and the stop item below end up with none.
            PictureBox4.Image = Form1.PictureBox5.Image
            ' The stop item depends on the line above in the same way that the play and pause
            ' items depend on theirs.
            StopToolStripMenuItem.Image = PictureBox4.Image
            ' The mute item takes its image directly from Form1.PictureBox8, with no local picture
            ' box in between.
            VolumeMuteToolStripMenuItem.Image = Form1.PictureBox8.Image
            ' Color.FromArgb throws ArgumentException if any of the four values is outside 0 to
            ' 255. Track, hover and pressed all use the same trackparpro colour, so the bar does
            ' not change on hover or press. Only the idle colour comes from the separate
            ' trackparcolor values.
            GunaMetroTrackBar1.TrackColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' The hover colour is rebuilt from the same four trackparpro values as the track
            ' colour. Giving hover its own colour means pointing this line at different values.
            GunaMetroTrackBar1.TrackHoverColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' The pressed colour is the third copy of the trackparpro colour. If those values were
            ' out of range, the track colour line above would already have thrown, so this line
            ' runs only with valid values.
            GunaMetroTrackBar1.TrackPressedColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' The idle colour is the only track colour taken from the trackparcolor values.
            GunaMetroTrackBar1.TrackIdleColor = Color.FromArgb(Form1.trackparcolorA, Form1.trackparcolorR, Form1.trackparcolorG, Form1.trackparcolorB)
            ' A Form rejects a translucent background, so this assignment throws ArgumentException
            ' when colorbackA is below 255. The custom background alpha must therefore stay at
            ' 255. If it throws, none of the remaining theme lines, the dictation list or the
            ' volume setup runs.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Backgrounds use the colorback values and text uses the themeforecolo values
            ' throughout this branch.
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' This line runs only if the form accepted the same colorback values as its
            ' background. The button backgrounds in this branch are therefore always opaque. For
            ' example, colorback values 255, 30, 30, 30 give every background here an opaque
            ' near-black. An alpha of 128 would have thrown at the form line, and this line would
            ' never run.
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Button2 takes the same colorback and themeforecolo values as Button1, so both
            ' buttons always look alike in the custom theme.
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Label1's text colour comes from the themeforecolo values. The volume text written at
            ' the end of the handler appears in this colour.
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' PictureBox1 gets only a background, as in the dark branch. PictureBox2, 3 and 4 had
            ' their images replaced above, and these lines add matching backgrounds behind them.
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Colouring the strip does not replace the per-item lines that follow. Every item is
            ' listed here as in the dark branch.
            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' As in the dark branch, the strip colour is set and every item is still coloured one
            ' by one. The custom look does not rely on items inheriting from the strip.
            MenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' In the custom theme the track bar ends with five colours set. Its background comes
            ' from colorback, its track, hover and pressed colours from trackparpro, and its idle
            ' colour from trackparcolor. The dark theme sets only the background.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' The label background matches the form background because both come from the same
            ' colorback values.
            Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Only the normal look of each item is set here. The hover highlight still comes from
            ' the strip's renderer, in this theme as in the dark one.
            OuvrirLéditeurDeTexteToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirLéditeurDeTexteToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            LireUnTexteToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            LireUnTexteToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitterDictéeToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitterDictéeToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ToutQuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToutQuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            AjouterUneDictéeToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AjouterUneDictéeToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The play item now has both the image assigned near the top of this branch and these
            ' colours. The two settings are independent properties of the same item.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PlayToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            DictéToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            DictéToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            SuppirmerUneDictéeToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            SuppirmerUneDictéeToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The pause item also carries an image from above together with these colours. It is
            ' still disabled at the end of the handler.
            PausseToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PausseToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The stop item is the third of the items that get both an image and colours in this
            ' branch.
            StopToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            StopToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            VolumeToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            FenêtreToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinimiserToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' VolumeToolStripMenuItem1 is themed separately from VolumeToolStripMenuItem above,
            ' exactly as in the dark branch.
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeToolStripMenuItem1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The mute item is the fourth item to receive both an image, taken from
            ' Form1.PictureBox8, and colours in the custom theme.
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeMuteToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The ten items A10 to A100 follow in the same order as in the dark branch, which
            ' makes the two lists easy to compare side by side.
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
            ' Same numbered items as in the dark branch; keep both lists in step.
            ToolStripMenuItem2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Each line rebuilds its colour by reading the four Form1 values again. If those
            ' values changed while this branch was running, later items could end up with
            ' different colours from earlier ones.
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
            ' This is the last assignment of the custom theme. Execution then continues with the
            ' second settings file, as it does after the dark theme and after the empty Else.
            ToolStripMenuItem101.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        Else

        End If
        ' A second settings file, read in full every time the form loads. A missing file throws
        ' before the dictation list and volume are set.
        Dim str1() As String = System.IO.File.ReadAllLines(variable.ettt)
        ' This value is converted to a number the same way as the theme value. When it is 1, the
        ' third line (index 2) holds the helper path, so the file then needs at least three lines
        ' or IndexOutOfRangeException is thrown.
        If str1(0) = 1 Then
            ' The path is only stored here; nothing in this handler starts the process. When the
            ' setting is not 1, FileName keeps the value it already had.
            Process1.StartInfo.FileName = str1(2)
        End If

        ' Every file directly in the folder is listed, with no filter and no subfolders. The order
        ' is whatever GetFiles returns, which is not guaranteed to be sorted. A missing folder
        ' throws DirectoryNotFoundException, and an empty folder leaves the list empty. Items are
        ' appended without clearing the list first.
        For Each file As String In System.IO.Directory.GetFiles(variable.discté)
            ' The full path from GetFiles is wrapped in a FileInfo only to read its Name, the last
            ' part of the path including the extension. A file called lesson1.wav in the folder
            ' therefore appears in the list as lesson1.wav. Adding items leaves the list's current
            ' selection as it was.
            Dim myFile As New System.IO.FileInfo(file)
            ' Only the file name goes into the list, without the folder. The full path of a
            ' selected item is variable.discté joined with that name.
            ComboBox1.Items.Add(myFile.Name)
        Next
        ' The player volume runs from 0 to 100, so 50 is half volume.
        AxWindowsMediaPlayer1.settings.volume = 50
        ' The label reads the value back from the player, giving "volume: 50%" for the line above.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"
        ' PictureBox3 carries the play image and PictureBox2 the pause image (see the custom
        ' branch). Showing play and hiding pause gives the stopped look.
        PictureBox3.Show()
        ' Hiding only changes visibility. The pause image set in the custom branch stays on
        ' PictureBox2, ready for when the box is shown.
        PictureBox2.Hide()


        ' No media has been assigned to the player in this handler, so play, pause and stop start
        ' disabled.
        PlayToolStripMenuItem.Enabled = False
        ' Enabled and Image are independent. The pause item keeps the image and colours given
        ' above but ignores clicks until something enables it.
        PausseToolStripMenuItem.Enabled = False
        ' These lines are the last steps of the handler. An exception at the theme file, the
        ' settings file or the folder listing skips them, and the three items then keep their
        ' designer Enabled setting.
        StopToolStripMenuItem.Enabled = False

    End Sub
End Class
