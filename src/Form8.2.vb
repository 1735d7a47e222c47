Partial Public Class Form8
    Inherits Form

    ''' <summary>
    ''' Sets up the mini player window on opening. It applies the saved theme, fills the station
    ''' list, restores the saved player settings, and sets which controls start enabled or hidden.
    ''' Every file read here must exist and hold enough lines, or the exception leaves Load part-way
    ''' through.
    ''' </summary>
    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first line of the theme file is used. A missing file throws
        ' FileNotFoundException. An empty file gives an array with no elements, so reading index 0
        ' below throws IndexOutOfRangeException.
        Dim tableauBis As String() = System.IO.File.ReadAllLines(théme)

        ' The line is text being compared with a number, so it is converted to a number first. Any
        ' text that is not numeric throws InvalidCastException rather than falling through to the
        ' default theme. Value 2 selects the fixed dark grey theme, value 3 selects the custom
        ' theme built from Form1, and any other number keeps the designer colours.
        If (tableauBis(0)) = 2 Then
            ' Each control is coloured by name because this branch uses no loop over Controls. A
            ' control added to the form later keeps its designer colours until a line for it is
            ' added here and in the theme-3 branch.
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ' Color.FromArgb with three arguments gives a fully opaque colour (alpha 255). So 64,
            ' 64, 64 is a solid dark grey on which the white text below stays readable.
            Button1.BackColor = Color.FromArgb(64, 64, 64)
            ' Button1's back colour was set just above, so this white text completes its pair.
            ' With both properties set, the button shows white on the 64, 64, 64 grey and no
            ' longer depends on its designer colours.
            Button1.ForeColor = Color.White
            ' Button2 gets its fore colour before its back colour, the reverse of Button1. The two
            ' properties are independent, so the order changes nothing. Both are in place before
            ' the form first appears, because Load runs before the form is displayed for the first
            ' time.
            Button2.ForeColor = Color.White
            Button2.BackColor = Color.FromArgb(64, 64, 64)
            ' The five picture buttons keep their designer images in this theme, and only their
            ' background turns grey. Any transparent part of an image, and any area the image does
            ' not cover, shows this grey, so the icons sit on the same shade as the form behind
            ' them.
            PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox2.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox3.BackColor = Color.FromArgb(64, 64, 64)
            PictureBox4.BackColor = Color.FromArgb(64, 64, 64)
            ' PictureBox5 is coloured here even though it is hidden near the end of Load. If it is
            ' shown later, it already matches the form and needs no recolouring.
            PictureBox5.BackColor = Color.FromArgb(64, 64, 64)
            ' Label1 gets white text on grey. Its Text is replaced at the end of Load with the
            ' current volume, and changing Text leaves these colours as they are, so the volume
            ' readout appears in the theme colours.
            Label1.ForeColor = Color.White
            Label1.BackColor = Color.FromArgb(64, 64, 64)
            ' Only the background of the Guna track bar is set in this theme. Its track colours
            ' stay as designed, unlike the theme-3 branch, which sets all four.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(64, 64, 64)
            ' Setting MenuStrip1 recolours the top-level strip only. Items inside a drop-down
            ' belong to that drop-down, so each menu item below is given its own back and fore
            ' colour.
            MenuStrip1.BackColor = Color.FromArgb(64, 64, 64)
            ' The strip's text turns white to match the grey strip background set just above. The
            ' top-level items are still given their own colours further down, so each one shows
            ' white on grey whatever it would otherwise take from the strip.
            MenuStrip1.ForeColor = Color.White
            ' The station list is coloured before it is filled. BackColor and ForeColor belong to
            ' the ComboBox as a whole, not to single entries, so the station and folder names
            ' added later in Load need no colouring of their own.
            ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
            ComboBox1.ForeColor = Color.White
            ' The top-level menus and their sub-items are set one by one in this block. Every item
            ' needs both a BackColor and a ForeColor, or it shows white text on the default light
            ' background.
            OuvrirUneMusiqueToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ' OurirLeOption receives its fore colour here and its back colour a few statements
            ' later. Nothing is drawn until Load has finished, so splitting the pair this way has
            ' no visible effect.
            OurirLeOptionToolStripMenuItem.ForeColor = Color.White
            ' Each of these items is a ToolStripMenuItem. Its BackColor fills the item's row in
            ' whichever strip or drop-down holds it, and its ForeColor colours the item's text, so
            ' both are needed for a readable dark entry.
            OptionToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OptionToolStripMenuItem.ForeColor = Color.White
            ' Here OuvrirUneMusique is paired with its white fore colour. The back colour set with
            ' it is the same grey it already has, so the result matches a single assignment and
            ' the item ends up like its neighbours.
            OuvrirUneMusiqueToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            OuvrirUneMusiqueToolStripMenuItem.ForeColor = Color.White
            OurirLeOptionToolStripMenuItem.ForeColor = Color.White
            OurirLeOptionToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ' Every item in this branch uses the same two values, the grey 64, 64, 64 and
            ' Color.White. Because no shared variable holds them, changing the dark shade means
            ' editing each of these lines rather than one value.
            AfficherLesFavorisToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AfficherLesFavorisToolStripMenuItem.ForeColor = Color.White
            ' Fenêtre, Minimizer, Quitter and ToutQuiter are coloured in turn. For Quitter the
            ' fore colour comes first. As with Button2, the order of the two properties has no
            ' effect, since both are set before the form appears.
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            FenêtreToolStripMenuItem.ForeColor = Color.White
            MinimizerToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MinimizerToolStripMenuItem.ForeColor = Color.White
            QuitterToolStripMenuItem.ForeColor = Color.White
            QuitterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ToutQuiterToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ToutQuiterToolStripMenuItem.ForeColor = Color.White
            ' VolumeToolStripMenuItem and VolumeToolStripMenuItem1 further down are separate
            ' fields and separate items. Each needs its own pair, and colouring one leaves the
            ' other unchanged.
            MédiaToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MédiaToolStripMenuItem.ForeColor = Color.White
            VolumeToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VolumeToolStripMenuItem.ForeColor = Color.White
            ' AjoutterAuFavoris and InformationDuMédia take the usual pair. Load never changes
            ' their Enabled state, so they stay as the designer left them in that respect.
            AjoutterAuFavorisToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AjoutterAuFavorisToolStripMenuItem.ForeColor = Color.White
            InformationDuMédiaToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            InformationDuMédiaToolStripMenuItem.ForeColor = Color.White
            ' Play, Pause and Stop get their colours here even though Load disables these three
            ' menu entries further down. Enabling them later does not reset BackColor or
            ' ForeColor, so they keep the dark theme once enabled without being coloured again.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PlayToolStripMenuItem.ForeColor = Color.White
            PauseToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            PauseToolStripMenuItem.ForeColor = Color.White
            StopToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            StopToolStripMenuItem.ForeColor = Color.White
            ' Vitesse and Aller are also disabled at the end of Load. Their colours are set now,
            ' so whatever enables them later does not have to recolour them.
            VitesseToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VitesseToolStripMenuItem.ForeColor = Color.White
            AllerToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AllerToolStripMenuItem.ForeColor = Color.White
            ' QuitteLeMiniLecteur gets the same grey and white pair as every other named item in
            ' this block.
            QuitteLeMiniLecteurToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            QuitteLeMiniLecteurToolStripMenuItem.ForeColor = Color.White
            ' Normal, AllerÀ, AvanceNormal and AvanceRapite are coloured by name.
            ' AllerÀToolStripMenuItem is a different field from AllerToolStripMenuItem above, and
            ' each must be listed separately to be themed.
            NormalToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            NormalToolStripMenuItem.ForeColor = Color.White
            AllerÀToolStripMenuItem.ForeColor = Color.White
            AllerÀToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AvanceNormalToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AvanceNormalToolStripMenuItem.ForeColor = Color.White
            AvanceRapiteToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            AvanceRapiteToolStripMenuItem.ForeColor = Color.White
            ' The four Minutes items with suffixes 1 to 4 and the unsuffixed
            ' MinutesToolStripMenuItem below are five separate fields. Any one of them left out of
            ' this list keeps its designer colours while its neighbours turn grey.
            MinutesToolStripMenuItem1.BackColor = Color.FromArgb(64, 64, 64)
            MinutesToolStripMenuItem1.ForeColor = Color.White
            MinutesToolStripMenuItem2.BackColor = Color.FromArgb(64, 64, 64)
            MinutesToolStripMenuItem2.ForeColor = Color.White
            MinutesToolStripMenuItem3.BackColor = Color.FromArgb(64, 64, 64)
            MinutesToolStripMenuItem3.ForeColor = Color.White
            MinutesToolStripMenuItem4.BackColor = Color.FromArgb(64, 64, 64)
            MinutesToolStripMenuItem4.ForeColor = Color.White
            ' Heures is coloured between the numbered Minutes items and MinutesToolStripMenuItem.
            ' The order of these assignments has no effect on the final colours, because each line
            ' touches only its own item.
            HeuresToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            HeuresToolStripMenuItem.ForeColor = Color.White
            MinutesToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            MinutesToolStripMenuItem.ForeColor = Color.White
            ' VolumeToolStripMenuItem1 and VolumeMute close the named items. In this theme
            ' VolumeMute keeps its designer image. Only the custom branch replaces that image with
            ' the one from Form1.
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(64, 64, 64)
            VolumeToolStripMenuItem1.ForeColor = Color.White
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            VolumeMuteToolStripMenuItem.ForeColor = Color.White
            ' The volume step items are set one by one here. Any new step item needs its own pair
            ' of lines in both theme branches.
            A10ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            ' A10 is the first volume step item to get the pair. In this block only their colours
            ' change, and their text is left as designed.
            A10ToolStripMenuItem.ForeColor = Color.White
            A20ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A20ToolStripMenuItem.ForeColor = Color.White
            A30ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A30ToolStripMenuItem.ForeColor = Color.White
            A40ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A40ToolStripMenuItem.ForeColor = Color.White
            ' A50 and the step items after it follow with the same two assignments each. No other
            ' statement in Load touches these items, so the colours set here are the ones they
            ' show when the form opens.
            A50ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A50ToolStripMenuItem.ForeColor = Color.White
            A60ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A60ToolStripMenuItem.ForeColor = Color.White
            A70ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A70ToolStripMenuItem.ForeColor = Color.White
            A90ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A90ToolStripMenuItem.ForeColor = Color.White
            A100ToolStripMenuItem.BackColor = Color.FromArgb(64, 64, 64)
            A100ToolStripMenuItem.ForeColor = Color.White
            ' ToolStripMenuItem2 through ToolStripMenuItem102 are each set in turn with the same
            ' pair of colours. The numbering comes from the designer, so renaming or deleting an
            ' item there breaks compilation of this branch and of the theme-3 branch.
            ToolStripMenuItem2.BackColor = Color.FromArgb(64, 64, 64)
            ' This starts the run of designer-numbered items. From 2 to 102 there are 101 items,
            ' each coloured with two statements, so the run makes 202 assignments. All of them
            ' execute only when the theme line converts to 2.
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
            ToolStripMenuItem101.ForeColor = Color.White
            ToolStripMenuItem102.BackColor = Color.FromArgb(64, 64, 64)
            ' ToolStripMenuItem102 is the last item coloured in the dark branch. After it, control
            ' skips the theme-3 branch and the empty Else, and continues with the track bar, timer
            ' and station list, which run for every theme value.
            ToolStripMenuItem102.ForeColor = Color.White

        ElseIf (tableauBis(0)) = 3 Then
            ' The custom theme reuses the icons currently shown on Form1. Each icon goes to a
            ' picture button and to its matching menu item, so both show the same image. Form1
            ' must already be loaded and its picture boxes hold images, or these controls end up
            ' with no icon.
            PictureBox3.Image = Form1.PictureBox7.Image
            ' The Play menu item shows the same icon as PictureBox3. Because the menu item and the
            ' picture button both read one Form1 picture box, changing that icon on Form1 before
            ' this form loads changes both here. Under the default menu image scaling, the icon is
            ' fitted to the menu's image size rather than shown at its own size.
            PlayToolStripMenuItem.Image = Form1.PictureBox7.Image
            ' PictureBox2 and the Pause item share Form1.PictureBox4's image. The image is read
            ' once, when this line runs. A later change to Form1's picture box does not reach this
            ' form unless these assignments run again.
            PictureBox2.Image = Form1.PictureBox4.Image
            PauseToolStripMenuItem.Image = Form1.PictureBox4.Image
            ' PictureBox4 and the Stop item take Form1.PictureBox5's image, and PictureBox5 and
            ' the mute item take Form1.PictureBox8's. The numbers differ between the two forms, so
            ' the pairing must be kept as written.
            PictureBox4.Image = Form1.PictureBox5.Image
            ' The Stop item takes the same image as PictureBox4 on the line above, so the picture
            ' button and the menu entry show one icon for the same action.
            StopToolStripMenuItem.Image = Form1.PictureBox5.Image
            PictureBox5.Image = Form1.PictureBox8.Image
            ' VolumeMute shares its image with PictureBox5. Hiding PictureBox5 at the end of Load
            ' does not affect this menu item, which keeps the image.
            VolumeMuteToolStripMenuItem.Image = Form1.PictureBox8.Image
            ' Create the TrackColor of the Bar.
            GunaMetroTrackBar1.TrackColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' Create the TrackColor when the user puts his mouse hover on the bar.
            GunaMetroTrackBar1.TrackHoverColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' Create the TrackColor when the user clicks and is pressing the bar.
            GunaMetroTrackBar1.TrackPressedColor = Color.FromArgb(Form1.trackparproA, Form1.trackparproR, Form1.trackparproG, Form1.trackparproB)
            ' The idle track colour comes from the trackparcolor values, while the normal, hover
            ' and pressed colours above all come from the trackparpro values. So the track looks
            ' the same whether or not the mouse is over it or pressing it.
            GunaMetroTrackBar1.TrackIdleColor = Color.FromArgb(Form1.trackparcolorA, Form1.trackparcolorR, Form1.trackparcolorG, Form1.trackparcolorB)
            ' Every colour in this branch is built from four separate byte values on Form1, in the
            ' order alpha, red, green, blue. Color.FromArgb throws ArgumentException if any of
            ' them is outside 0 to 255. For example, colorback values of 255, 30, 30, 30 give an
            ' opaque near-black background.
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Button1 shares the form background. In Windows Forms, a control that does not accept
            ' transparent backgrounds throws ArgumentException when given a BackColor whose alpha
            ' is below 255, so colorbackA decides whether such assignments succeed. A value of 255
            ' gives an opaque colour that every control accepts. The icons and track colours above
            ' are applied first, so an exception here leaves them in place while the backgrounds
            ' below keep their designer colours.
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Foreground colours come from the themeforecolo values and backgrounds from the
            ' colorback values. Keep that split when adding a control, or its text may end up the
            ' same colour as its background.
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Button2 receives its text colour before its background, in the same order as the
            ' dark branch. For example, themeforecolo values of 255, 240, 240, 240 on a colorback
            ' of 255, 30, 30, 30 give light text on a near-black button.
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' The five picture buttons take colorback as their background. In this theme the Form1
            ' icons set above therefore sit on the same colour as the form.
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Label1 takes the theme text colour over the theme background. The volume text
            ' written into it at the end of Load does not change these colours.
            Label1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Only the track bar's background follows the form background. Its track colours were
            ' already set above from the separate track values.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' As in the dark branch, the strip colour does not reach items inside drop-downs, so
            ' each menu item below is set by name with the same back and fore pair.
            MenuStrip1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' MenuStrip1's text uses themeforecolo. Every menu item below pairs colorback for the
            ' background with themeforecolo for the text, and none of them uses the trackparpro or
            ' trackparcolor values.
            MenuStrip1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The station list gets the same back and fore pair, so the station and folder names
            ' added later in Load share the theme colours without being coloured one by one.
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Color is a value type, so each control keeps the colour it was given. A later change
            ' to Form1's colorback or themeforecolo values does not recolour this form until Load
            ' runs again.
            OuvrirUneMusiqueToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OurirLeOptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            OptionToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' OuvrirUneMusique is given the colorback background again together with its text
            ' colour. It ends up with the same pair as the other menu items.
            OuvrirUneMusiqueToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            OuvrirUneMusiqueToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            OurirLeOptionToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            OurirLeOptionToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' AfficherLesFavoris through ToutQuiter follow in the same order as in the dark
            ' branch, including the text-first order for Quitter. This makes it easy to check that
            ' an item added to one branch was added to the other.
            AfficherLesFavorisToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AfficherLesFavorisToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            FenêtreToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinimizerToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinimizerToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToutQuiterToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ToutQuiterToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Média, Volume, AjoutterAuFavoris and InformationDuMédia take the pair next. Each
            ' call builds a fresh Color from the four Form1 values for that property.
            MédiaToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MédiaToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            VolumeToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            AjoutterAuFavorisToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AjoutterAuFavorisToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            InformationDuMédiaToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            InformationDuMédiaToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Play, Pause and Stop already received their Form1 icons at the top of this branch.
            ' With these colours, their icon, background and text all come from Form1, even though
            ' Load disables them further down.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PlayToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            PauseToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PauseToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            StopToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            StopToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Vitesse and Aller are themed here and disabled later in Load. Their colours stay set
            ' while they are disabled.
            VitesseToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VitesseToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            AllerToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AllerToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            QuitteLeMiniLecteurToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            QuitteLeMiniLecteurToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' Normal, AllerÀ, AvanceNormal and AvanceRapite get the custom pair. As in the dark
            ' branch, AllerÀ is set text first, and the order does not matter.
            NormalToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            NormalToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            AllerÀToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            AllerÀToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AvanceNormalToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AvanceNormalToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            AvanceRapiteToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            AvanceRapiteToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The four suffixed Minutes items, Heures and the unsuffixed MinutesToolStripMenuItem
            ' each take the pair by name. An item added among them in the designer must also be
            ' added here and in the dark branch.
            MinutesToolStripMenuItem1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinutesToolStripMenuItem1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinutesToolStripMenuItem2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinutesToolStripMenuItem2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinutesToolStripMenuItem3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinutesToolStripMenuItem3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinutesToolStripMenuItem4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinutesToolStripMenuItem4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            HeuresToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            HeuresToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            MinutesToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            MinutesToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' VolumeToolStripMenuItem1 and VolumeMute close the named items. VolumeMute's image
            ' was set at the start of this branch, so after these lines its image and colours all
            ' come from Form1.
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeToolStripMenuItem1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            VolumeMuteToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The volume step items get the pair in the same order as in the dark branch. Their
            ' text and any other properties stay as designed.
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
            A90ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A90ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            A100ToolStripMenuItem.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            A100ToolStripMenuItem.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' These are the designer-numbered items again, ToolStripMenuItem2 through
            ' ToolStripMenuItem102, coloured the same way as in the dark branch.
            ToolStripMenuItem2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' This is the same 101-item run as in the dark branch. Each item here reads eight
            ' values from Form1, four for the back colour and four for the fore colour.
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
            ToolStripMenuItem102.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' ToolStripMenuItem102 ends the custom branch. Because the Else that follows is empty,
            ' any other theme number, such as 1, applies no colours and no Form1 icons, and the
            ' form shows its designer look.
            ToolStripMenuItem102.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

        Else

        End If
        ' The track bar starts disabled whatever the theme. Its colours are still set above, so it
        ' already matches the theme when it is enabled.
        GunaMetroTrackBar1.Enabled = False
        ' Timer2 is started only after the theme is applied, so the first tick sees the themed
        ' controls.
        Timer2.Start()
        ' Clearing first means the list holds only the entries added here, whatever was entered in
        ' the designer.
        ComboBox1.Items.Clear()
        ' The ten built-in stations always take indexes 0 to 9, in this order. Folder entries
        ' start at index 10. For example, with two radio folders the list has 12 entries and the
        ' folders sit at 10 and 11. Code that maps a selection back to a station depends on this
        ' order.
        ComboBox1.Items.Add("RFM")
        ' Items.Add appends to the end of the list, so running these calls in this order fixes
        ' each station's position. RFM takes index 0 and RMC index 1.
        ComboBox1.Items.Add("RMC")
        ' Chérie takes index 2. The accented names are stored exactly as written, so code that
        ' finds a station by its text must match the accents and spacing exactly.
        ComboBox1.Items.Add("Chérie")
        ' Nostalgie France takes index 3 and NRJ France index 4.
        ComboBox1.Items.Add("Nostalgie France")
        ComboBox1.Items.Add("NRJ France")
        ' Rire & Chansons takes index 5 and France Info index 6. The station names are plain
        ' strings, so reordering these lines moves every later station to a different index.
        ComboBox1.Items.Add("Rire & Chansons")
        ComboBox1.Items.Add("France Info")
        ' Fun Radio France takes index 7 and RTL index 8.
        ComboBox1.Items.Add("Fun Radio France")
        ComboBox1.Items.Add("RTL")
        ' Ouï FM is the tenth entry, at index 9. A SelectedIndex of 9 therefore means this
        ' station, and a SelectedIndex of 10 means the first radio folder when one exists.
        ComboBox1.Items.Add("Ouï FM")
        ' GetDirectories returns only the direct subfolders of the radio folder, as full paths,
        ' and does not search deeper. The order is not guaranteed. A missing radio folder throws
        ' DirectoryNotFoundException. An empty one adds nothing, leaving just the ten stations.
        For Each dossiers In System.IO.Directory.GetDirectories(radio)
            ' FileInfo is used here only to take the last part of the folder path. For example, a
            ' subfolder path ending in "Jazz" adds "Jazz" to the list. A folder with the same name
            ' as a built-in station appears twice, once from each source.
            Dim monDossier As System.IO.FileInfo = New System.IO.FileInfo(dossiers)
            ' Constructing a FileInfo only parses the path text, so it does not matter that the
            ' path names a folder rather than a file. Name returns the part after the last
            ' separator, and the list entry depends on that parsing alone.
            ComboBox1.Items.Add(monDossier.Name)
        Next
        ' TextBox1 starts hidden on every opening, whatever its designer setting.
        TextBox1.Hide()

        ' The settings file must hold at least three lines: the volume, the always-on-top flag,
        ' and the flag that shows the station list. Any later lines are ignored. A missing file
        ' throws FileNotFoundException. A file with only two lines applies the volume and TopMost,
        ' then throws IndexOutOfRangeException when it reads the third, so the list visibility and
        ' the enabled states below stay as designed. For example, lines "50", "1", "0" set the
        ' volume to 50, keep the window on top and hide the list.
        Dim tableauBysetting As String() = System.IO.File.ReadAllLines(settings2)
        ' As with the theme value, this text line is converted to a number, and non-numeric text
        ' throws InvalidCastException. A saved 0 leaves the player's current volume unchanged
        ' rather than muting it.
        If (tableauBysetting(0)) = 0 Then

        Else
            ' The text is converted to an integer when assigned. For example, the line "35" sets
            ' the volume to 35. The player's volume scale runs from 0 to 100.
            AxWindowsMediaPlayer1.settings.volume = tableauBysetting(0)
        End If

        ' Only exactly 1 keeps the window above others. Any other number, such as 0 or 2, turns
        ' always-on-top off.
        If (tableauBysetting(1)) = 1 Then
            ' A topmost window stays above all non-topmost windows even when another application
            ' is active. Setting it during Load means the form opens in that state rather than
            ' switching after it appears.
            Me.TopMost = True
        Else
            ' Setting False explicitly turns off any TopMost value from the designer. The saved
            ' flag is always the one that applies.
            Me.TopMost = False
        End If

        ' Only exactly 1 shows the station list. Any other number hides it, although its items
        ' were still filled above.
        If (tableauBysetting(2)) = 1 Then
            ' Show sets Visible to True, so the list is usable as soon as the form appears.
            ComboBox1.Show()
        Else
            ' Hide sets Visible to False. The list keeps its stations, folder names and theme
            ' colours, so showing it later needs no refill.
            ComboBox1.Hide()
        End If

        ' At load the play, pause and stop menu entries start disabled while the matching picture
        ' buttons start enabled. Speed and seek also start disabled, so the menu and the picture
        ' buttons are not in the same state at first.
        PlayToolStripMenuItem.Enabled = False
        ' Pause is disabled along with Play and Stop. A disabled ToolStripMenuItem does not
        ' respond to clicks, so none of these three can act through the menu until some code
        ' enables them again.
        PauseToolStripMenuItem.Enabled = False
        ' Stop joins the disabled menu entries. Because nothing has been played at this point in
        ' Load, all three playback entries start from the same disabled state whatever the
        ' designer set.
        StopToolStripMenuItem.Enabled = False
        ' The picture buttons are set to True explicitly, so they respond to clicks at start
        ' whatever their designer setting. PictureBox5 is not part of this group and is hidden
        ' further down instead.
        PictureBox2.Enabled = True
        PictureBox3.Enabled = True
        PictureBox4.Enabled = True
        ' Vitesse is disabled. If a disabled menu item owns a drop-down, that drop-down cannot be
        ' opened from it, so any entries under it are out of reach from the menu.
        VitesseToolStripMenuItem.Enabled = False
        ' Aller is disabled in the same way. Its colours from either theme branch remain set, so
        ' enabling it later shows it in the current theme.
        AllerToolStripMenuItem.Enabled = False

        ' This must run after the saved volume is applied so the label matches the player. For
        ' example, a saved 35 shows "volume: 35%", while a saved 0 shows whatever volume the
        ' player already had.
        Label1.Text = "volume: " & AxWindowsMediaPlayer1.settings.volume & "%"

        ' PictureBox5 starts hidden in every theme. In theme 3 it has already received the mute
        ' icon from Form1, so it shows that icon once made visible.
        PictureBox5.Hide()

        ' This turns off the player control's own right-click menu, so playback is driven only
        ' through this window's menus and buttons.
        AxWindowsMediaPlayer1.enableContextMenu = False


    End Sub

End Class
