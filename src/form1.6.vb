Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Startup routine for the main form. The steps run in order, and only the two settings
    ''' migrations at the end catch exceptions. So a missing or malformed backup config, history,
    ''' theme, launch, developer or settings file throws out of this Sub, and every later step is
    ''' skipped, including the timers started near the end. The two counter files are created first
    ''' because they are read a few lines below.
    ''' </summary>
    Public Sub finiload()
        ' With the Then branch left empty, an existing counter file is never touched, and only a
        ' missing one is created with a starting value. The folder that compteco points into must
        ' already exist. The StreamWriter constructor does not create directories, so it throws
        ' DirectoryNotFoundException, and that would end finiload before any other step runs.
        If File.Exists(compteco) Then

        Else
            ' This StreamWriter overload creates the file and writes UTF-8 text. WriteLine(0)
            ' stores the digit followed by a line break. So the ReadAllLines call further down
            ' gets exactly one line, "0", and index 0 exists for a freshly created file.
            Dim autolec As New StreamWriter(compteco)
            autolec.WriteLine(0)
            ' Close flushes the buffered "0" to disk and releases the handle. Without it the digit
            ' might not reach the file, and the handle would still be open when compteco is read a
            ' few lines below.
            autolec.Close()
        End If

        ' The second counter follows the same pattern. compteco and comtpeco2 are two separate
        ' fields with different spellings. Swapping them would make the menu check below read the
        ' wrong counter.
        If File.Exists(comtpeco2) Then

        Else
            Dim autolec2 As New StreamWriter(comtpeco2)
            autolec2.WriteLine(0)
            ' Close must come before comtpeco2 is read again below. Otherwise the buffered "0" may
            ' still be in memory, and the file could still be held open by this writer.
            autolec2.Close()
        End If

        'vérifier si lancement auto backup
        Dim sett2 As String() = System.IO.File.ReadAllLines(fichierconfigbackup)
        ' Requires fichierconfigbackup to exist with a numeric first line. The string is converted
        ' for the comparison, so any positive value starts Timer19. An empty file makes sett2(0)
        ' throw.
        If sett2(0) > 0 Then
            ' Only Start is called here. Timer19's interval is not set anywhere in this routine,
            ' so it keeps whatever value it was given elsewhere. A first line of 0 or a negative
            ' number does not stop the timer. It only skips this call.
            Timer19.Start()
        Else

        End If
        ' This counter file exists by now, because the block at the top created it if it was
        ' missing. Only its first line is used. With Option Strict Off, comparing that string with
        ' 0 converts the text to a number. So "2" passes, "0" and "-1" do not, and text such as
        ' "abc" throws InvalidCastException out of finiload.
        Dim cht() As String = IO.File.ReadAllLines(comtpeco2)
        ' A positive value shows the Drive and online chat menus. A freshly created file holds 0,
        ' so they start hidden. The custom theme below still colours them while they are hidden.
        If cht(0) > 0 Then
            ' Both menus are switched together. They both become visible on a positive counter and
            ' both hide otherwise, so only one of the two can never be showing.
            DriveToolStripMenuItem.Visible = True
            TchatEnLigneToolStripMenuItem.Visible = True
        Else
            DriveToolStripMenuItem.Visible = False
            ' The Else branch sets Visible to False explicitly rather than relying on the
            ' designer, so the result depends only on the counter file.
            TchatEnLigneToolStripMenuItem.Visible = False
        End If
        ' compteco was created at the top when it was missing, so on a first run this read finds
        ' the line "0". The raw first line goes on as text, with no numeric check, so whatever is
        ' stored there appears unchanged in Form3.Label21.
        Dim compt() As String = IO.File.ReadAllLines(compteco)
        ' Form3 is the Visual Basic default instance. Setting this label creates that form object
        ' if it does not exist yet, without showing it.
        Form3.Label21.Text = compt(0)
        ' Timer7 is started before the radio list, history and theme are loaded. If it is a
        ' Windows Forms timer, its Tick handler runs on this same thread. It then cannot run until
        ' finiload returns and the message loop resumes.
        Timer7.Start()
        AjoutéUnMarqueurToolStripMenuItem.Enabled = False
        'pour la radio


        For Each file As String In IO.Directory.GetDirectories(radio)

            ' Inside this loop the variable file hides System.IO.File, because Visual Basic names
            ' are case-insensitive, so File.Exists and similar calls cannot be written here. Each
            ' subdirectory of radio becomes one entry, named by its last path segment. Files lying
            ' directly in radio are not listed.
            Dim info As New IO.FileInfo(file)
            ' Entries are appended to whatever ComboBox1 already holds, because the list is not
            ' cleared first. Calling finiload a second time would therefore list every radio
            ' folder twice. The order is whatever GetDirectories returns, which is not guaranteed
            ' to be alphabetical. If the radio folder does not exist, GetDirectories throws
            ' DirectoryNotFoundException, and every step after this loop is skipped.
            ComboBox1.Items.Add(info.Name)

        Next


        ' Timer5 starts before the history and theme are loaded. Its interval is not set in this
        ' routine.
        Timer5.Start()
        ' The Me qualifier changes nothing, because Me.Label2 and Label2 name the same control.
        ' The label stays hidden for the rest of finiload.
        Me.Label2.Hide()
        ' PictureBox hides AllowDrop from the designer, so drag-and-drop on these boxes can only
        ' be switched on in code.
        PictureBox2.AllowDrop = True
        ' Once AllowDrop is True, these picture boxes raise DragEnter and DragDrop events, so any
        ' drop handlers for them depend on these two lines. PictureBox1 stays visible here.
        ' PictureBox2 is hidden further down.
        PictureBox1.AllowDrop = True
        ListBox1.Hide()
        ' The history file must exist, or the StreamReader constructor throws. Every line becomes
        ' an item, blank lines included. ListBox1 was hidden just before, so the list fills while
        ' invisible.
        Dim njro3 As New StreamReader(historique)
        ' Peek returns -1 once the reader reaches the end of the stream, so the loop stops after
        ' the last line. For a file holding "a", "b" and a final line break, two items are added,
        ' and the final break does not make a third, empty item. An empty history file adds
        ' nothing.
        While njro3.Peek >= 0
            ' ReadLine strips the line terminator, so each item holds only the text. Items are
            ' added in file order, top of the file first, so the list shows the file's first line
            ' at the top.
            ListBox1.Items.Add(njro3.ReadLine())

        End While
        ' Close releases the history file, so other code can open it for writing later in the run.
        ' Without it the handle would stay open until the reader is collected.
        njro3.Close()
        ' TextBox3 starts hidden, and nothing later in this routine shows it.
        TextBox3.Hide()

        ' The three progress bars start hidden, and nothing later in this routine shows them
        ' again.
        ProgressBar1.Hide()
        ProgressBar2.Hide()
        ProgressBar3.Hide()
        ' PictureBox8 is hidden here. The custom theme below still loads its mute image and sets
        ' its back colour, so it is themed by the time other code shows it.
        PictureBox8.Hide()

        ' This is plain concatenation, so repertoire must end with a path separator.
        Dim monfichier As String = repertoire + "settings1.txt"
        Dim enr As Integer = 0
        Dim chiffre As Integer = 1
        Dim enr2 As Integer = 0
        Dim enr3 As Integer = 0
        ' When settings1.txt is missing, this whole block is skipped. The player volume is not
        ' touched, and ComboBox1 and Button3 keep the visibility they had from the designer.
        If File.Exists(monfichier) Then
            ' All lines are read into memory at once and the file is not held open afterwards.
            ' That lets the migrations at the end of finiload rewrite the same file during this
            ' run.
            Dim settings As String() = System.IO.File.ReadAllLines(monfichier)
            ' Not applies to the whole comparison, so a saved volume of 0 is skipped and the
            ' player keeps its current volume. Inside this block the file must have at least four
            ' lines, because indexes 0 to 3 are read. The text is converted to the integer volume,
            ' which Windows Media Player keeps between 0 and 100.
            If Not settings(0) = 0 Then
                'volume
                AxWindowsMediaPlayer1.settings.volume = settings(0)
                ' The volume is read back from the player, so the label shows the value the
                ' control holds rather than the raw text from the file.
                Label1.Text = "volume: " + CStr(AxWindowsMediaPlayer1.settings.volume) + "%"

            End If


            ' A second line of 1 shows the radio picker and Button3. Any other number hides both.
            If settings(1) = 1 Then

                ' The picker shows the folder names gathered by the radio loop above. Those names
                ' were added even when the picker ends up hidden, so showing it later needs no
                ' reload.
                ComboBox1.Show()
                Button3.Show()
            Else
                ComboBox1.Hide()
                ' Hiding the picker together with Button3 keeps them in step, so Button3 never
                ' shows without the picker in this routine.
                Button3.Hide()

            End If
            ' These two comparisons have empty bodies, but they still convert settings(2) and
            ' settings(3) to numbers. A non-numeric third or fourth line throws
            ' InvalidCastException here and ends finiload.
            If settings(2) = 1 Then
            End If


            If settings(3) = 1 Then
            End If


        End If
        ' The first line of the theme file selects the theme: 1 keeps the designer colours, 2
        ' calls noir(), and 3 loads a custom theme. Any other value applies nothing. A non-numeric
        ' line throws.
        Dim thelecture() As String = System.IO.File.ReadAllLines(théme)
        ' Each comparison converts the same first line again. For a first line of 3, the tests for
        ' 1 and 2 fail and the custom theme branch runs. An empty theme file makes thelecture(0)
        ' throw IndexOutOfRangeException before any branch is tried.
        If thelecture(0) = 1 Then
            'theme default

        ElseIf thelecture(0) = 2 Then
            'theme noir

            noir()

        ElseIf thelecture(0) = 3 Then

            ' The first line of themeselect is a folder name under dostheme. Every icon named
            ' below must exist in that folder. Otherwise Image.FromFile throws
            ' FileNotFoundException, and the rest of the theme and of the startup is skipped.
            ' Image.FromFile keeps each file open until its image is disposed, so these files stay
            ' locked while the images are in use.
            Dim themesel() As String = System.IO.File.ReadAllLines(themeselect)
            ' themesel(0) is used exactly as read, so any trailing spaces in that line become part
            ' of the folder name. Image.FromFile also throws OutOfMemoryException when the file
            ' exists but is not a valid image. The image previously shown in PictureBox6 is
            ' replaced, not disposed, by this assignment.
            PictureBox6.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btpleinécran.png")
            ' The menu item gets the same Image object as the picture box, not a copy. Disposing
            ' it through one control affects the other.
            PleinToolStripMenuItem.Image = PictureBox6.Image
            ' Play, pause and stop follow the same pattern as full screen. Each picture box gets
            ' its own loaded file, and its menu item then shares that same Image object.
            PictureBox7.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btplay.png")
            PlayToolStripMenuItem1.Image = PictureBox7.Image
            PictureBox4.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btpause.png")
            ' Sharing the pause image means any later change to PictureBox4.Image through code
            ' needs the menu item updated too. Reassigning the box does not change the item.
            PauseToolStripMenuItem.Image = PictureBox4.Image
            PictureBox5.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btstop.png")
            StopToolStripMenuItem.Image = PictureBox5.Image
            ' PictureBox8 is still hidden from earlier, so the mute image is loaded while
            ' invisible. The mute menu item shares the same Image object.
            PictureBox8.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btvolumemute.png")
            VolumeMuteToolStripMenuItem.Image = PictureBox8.Image

            ' The two Guna buttons get their own images, and no menu item shares them. The file
            ' names, accented letters included, must match the files in the theme folder.
            GunaAdvenceButton1.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btsuivant.png")
            GunaAdvenceButton2.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btprésédent.png")

            ' The download, like and dislike icons are not shared with any menu item, so replacing
            ' them affects only these picture boxes.
            PictureBox10.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "bttéléchargement.png")

            PictureBox11.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btlike.png")
            ' btdislike.png is the last icon loaded before colouring starts. If it is missing,
            ' none of the colour assignments below run.
            PictureBox12.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btdislike.png")
            ' Color.FromArgb throws ArgumentException if any component is outside 0 to 255. So
            ' every colorback, themeforecolo and trackpar value must be in that range before this
            ' point.
            Dim mycolor As Color = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' Each FromArgb call builds a new Color value from the four fields, in the order
            ' alpha, red, green, blue. For example, colorbackA = 255 with colorbackR, colorbackG
            ' and colorbackB all 30 gives an opaque dark grey on every control in this block.
            ' Nothing in this block changes the fields, so all controls receive the same colour.
            AjouterUnFilmToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LanceLecteurMédiaSYCNToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            OutiAdministrationToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            CrypteLecteurMédiaToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ConvertirEnM4vToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GestionDesUtilisateurToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            TestToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AjoutterUnSériessaisonToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ModifierUnFilmToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            OpuvrirUnFichierSurLeRésauxToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' Foreground colours come from the themeforecolo fields, in the same alpha, red,
            ' green, blue order. Setting a menu item's ForeColor changes only its text. An item
            ' that appears in only one of the two lists keeps its designer value for the other
            ' property.
            OpuvrirUnFichierSurLeRésauxToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            LanceLecteurMédiaSYCNToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            OutiAdministrationToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            CrypteLecteurMédiaToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ConvertirEnM4vToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            GestionDesUtilisateurToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            TestToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AjouterUnFilmToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AjoutterUnSériessaisonToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ModifierUnFilmToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' Each themed control is coloured individually by name. A menu item added in the
            ' designer keeps its default colours until lines for it are added here.
            ChangerDeProfilsToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' Both colours of the profile item are set as a pair here, unlike many items further
            ' down whose back and fore colours are set far apart.
            ChangerDeProfilsToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            TchatEnLigneToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            TchatEnLigneToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The hover base, hover border, hover line and pressed colours of both Guna buttons
            ' use the background colour. BaseColor is set to the same value a few lines below, so
            ' all of these properties end up with one shared colour.
            GunaAdvenceButton1.OnHoverBaseColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton1.OnHoverBorderColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton1.OnHoverLineColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton1.OnPressedColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' GunaAdvenceButton2 receives exactly the same four values as GunaAdvenceButton1, so
            ' the two buttons look alike in every state these properties cover.
            GunaAdvenceButton2.OnHoverBaseColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton2.OnHoverBorderColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton2.OnHoverLineColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton2.OnPressedColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)


            ' BaseColor is set after the hover and pressed colours. Each is a separate property,
            ' so the final values are the same whichever order these lines run in.
            GunaAdvenceButton2.BaseColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            GunaAdvenceButton1.BaseColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)


            SériesStreamingToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            SériesStreamingToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' Label5 is coloured directly instead of relying on the form's ambient colours set
            ' further down. A control whose own colours are set keeps them, even if the form's
            ' colours change later.
            Label5.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            Label5.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' InformationDuMédiaToolStripMenuItem gets its back colour here and again further down
            ' with the same value. Only the last assignment matters, and both match.
            InformationDuMédiaToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            InformationDuMédiaToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' PictureBox8 and PictureBox9 get only a back colour here. That colour shows around an
            ' image smaller than the box and through any transparent parts of its image.
            PictureBox8.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            PictureBox9.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' AjoutéAuFavorisToolStripMenuItem is disabled near the end of finiload. Its colours
            ' are still set here, so they are in place when other code enables it.
            AjoutéAuFavorisToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AjoutéAuFavorisToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The Youtube and widgets items get both colours in adjacent lines, fore colour first.
            ' The order of the two properties does not affect the result.
            YoutubeToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            YoutubeToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LançerLaWidgetsToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            LançerLaWidgetsToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)


            ' PictureBox6 keeps this back colour behind the full-screen image loaded at the top of
            ' this block.
            PictureBox6.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' PictureBox5 only holds the resource image for a moment. The themed btstop.png is
            ' loaded again at the end of this block and replaces it.
            PictureBox5.Image = My.Resources.stop_orange
            ' The back colour belongs to the box, not to its image, so it stays when
            ' PictureBox5.Image is replaced at the end of the block.
            PictureBox5.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            PictureBox4.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            DriveToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            DriveToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The marker item was disabled near the start of finiload. Its colours are still set
            ' now, so they are in place once other code enables it.
            AjoutéUnMarqueurToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            AjoutéUnMarqueurToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            RaccourciToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            RaccourciToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' Label4 takes both theme colours directly, in the same way as Label5 above.
            Label4.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            Label4.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The track bar's own BackColor uses the background colour, while its track parts use
            ' separate colour fields below. That lets the track differ from the form.
            GunaMetroTrackBar1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' TrackColor, TrackHoverColor and TrackPressedColor all use the trackparpro
            ' components. Only TrackIdleColor uses trackparcolor.
            GunaMetroTrackBar1.TrackColor = Color.FromArgb(trackparproA, trackparproR, trackparproG, trackparproB)
            GunaMetroTrackBar1.TrackHoverColor = Color.FromArgb(trackparproA, trackparproR, trackparproG, trackparproB)
            GunaMetroTrackBar1.TrackPressedColor = Color.FromArgb(trackparproA, trackparproR, trackparproG, trackparproB)
            ' These trackparcolor fields, like the trackparpro fields, are read only in this
            ' custom-theme branch. With themes 1 and 2 they play no part in startup.
            GunaMetroTrackBar1.TrackIdleColor = Color.FromArgb(trackparcolorA, trackparcolorR, trackparcolorG, trackparcolorB)

            ' Button3 may have been hidden by the settings file, but it is coloured anyway, so it
            ' matches the theme when it is shown. Its BackColor is assigned once more further down
            ' with the same value.
            Button3.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            Button3.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' OuvrirLesOptionToolStripMenuItem gets its back colour here and its fore colour much
            ' further down. Both lines are needed for the item to follow the theme fully.
            OuvrirLesOptionToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LançerToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            StreamingToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            LançerDictéeToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AfficherLesFavorisToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            HistoriqueToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MusiqueStreamingToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The history, dictation and music items get their back colours in this group. Their
            ' fore colours were set just above.
            HistoriqueToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LançerDictéeToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MusiqueStreamingToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            AfficherLesFavorisToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LançerToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            StreamingToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripSeparator1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' MenuStrip1 gets the background colour directly. The items on it are coloured one by
            ' one in the lines around this one.
            MenuStrip1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' MainMenuStrip is the form's property, not a designer field. It must refer to a menu
            ' strip here, or this line throws NullReferenceException.
            MainMenuStrip.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AideToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' Label1 shows the volume text. Colouring it here does not touch its text, which is
            ' written again after the theme.
            Label1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            Label1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' Button1 and Button2 take both theme colours directly, so they do not depend on the
            ' form's ambient colours set later.
            Button1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            Button1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            Button2.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            Button2.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            Button3.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' PictureBox7 holds the play image loaded above. PictureBox3 gets only a back colour,
            ' and this routine loads no image into it.
            PictureBox7.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            PictureBox3.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AideToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The Fichier item gets its fore and back colours together here, unlike most items in
            ' this block.
            FichierToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            FichierToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' MainMenuStrip gets the same BackColor again here and once more further down. The
            ' value is identical each time.
            MainMenuStrip.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' A form does not accept a transparent back colour, so this setter throws
            ' ArgumentException when colorbackA is below 255. colorbackA must therefore be 255 for
            ' the rest of the theme, and every step after it, to run.
            BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            OuvrirLeLecteurCDToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            OuvrirLesOptionToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' The playback menu items get their fore colours here, even though several of them are
            ' disabled at the end of finiload. Disabling an item does not reset these colours.
            PlayToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            PauseToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            OptionToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            StopToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            VitesseToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            LançerPlaylistToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            LançerLeMiniLecteurToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AllaiAToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' The window menu items (Fenêtre, Minimiser, Agrandir, Normal) get fore colours in
            ' this run and back colours further down.
            FenêtreToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MinimiserToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AgrandirToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            NormalToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AllezÀToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AvanceNormalToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AvanceRapiteToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            FilmStreamingToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            BugEtModifycationToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MisAJoursToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            AProposDuLecteurToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            QuitterLeLecteurToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            VolumeToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            VolumeToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            VolumeMuteToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' The Mi and H items get fore colours here and matching back colours further down, in
            ' the group before the A10 items.
            MiToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MiToolStripMenuItem1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MiToolStripMenuItem2.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MiToolStripMenuItem4.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MiToolStripMenuItem5.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            HToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            MédiaToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            PleinToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' Back colours for items that already got fore colours above. An item listed in only
            ' one of the two groups gets only half of the theme.
            OuvrirLeLecteurCDToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LançerPlaylistToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            LançerLeMiniLecteurToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            FenêtreToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MinimiserToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AgrandirToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            NormalToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            FilmStreamingToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            OptionToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AProposDuLecteurToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            BugEtModifycationToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MisAJoursToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' MainMenuStrip receives the same BackColor a third time, so the three assignments
            ' leave one final value.
            MainMenuStrip.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ComboBox1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MainMenuStrip.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)

            ' ComboBox1 shows the radio folder names listed earlier, drawn in these colours. It is
            ' coloured even if the settings file hid it.
            ComboBox1.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            QuitterLeLecteurToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' OuvrirUnFicherToolStripMenuItem is coloured only here, with both properties set
            ' together.
            OuvrirUnFicherToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            OuvrirUnFicherToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' The form's ForeColor and BackColor are ambient, so child controls that do not set
            ' their own colours follow these.
            ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' The form's BackColor is set again with the same value as before, so the alpha rule
            ' for the form applies here too.
            BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' These playback items get back colours here. Several are disabled later in finiload,
            ' and that does not undo these colours.
            PlayToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AllezÀToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            PauseToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            StopToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            VolumeMuteToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            VitesseToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' PlayToolStripMenuItem1 is a different item from PlayToolStripMenuItem above, so both
            ' need their own line.
            PlayToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            InformationDuMédiaToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            PleinToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AllaiAToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AjoutéAuFavorisToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            VolumeToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' AvanceNormalToolStripMenuItem is assigned twice in a row with the same value. The
            ' second line leaves the colour unchanged.
            AvanceNormalToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AvanceNormalToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MiToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MiToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MiToolStripMenuItem2.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MiToolStripMenuItem4.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            MiToolStripMenuItem5.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            HToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            AvanceRapiteToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            VolumeToolStripMenuItem1.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)

            ' The items A10 to A100 are coloured in sequence, back colours in this run and fore
            ' colours in a later run that mirrors it.
            A10ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A20ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A30ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A40ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A50ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A60ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A70ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A80ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A90ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            A100ToolStripMenuItem.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' ToolStripMenuItem2 to ToolStripMenuItem101 each get the background colour by name,
            ' one line per item. A new numbered item would need its own line here and in the fore
            ' colour run below.
            ToolStripMenuItem2.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem3.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem4.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem5.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem6.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem7.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem8.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem9.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem10.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem11.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem12.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem13.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem14.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem15.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem16.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem17.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem18.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem19.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem20.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem21.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem22.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem23.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem24.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem25.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem26.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem27.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem28.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem29.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem30.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem31.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem32.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem33.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem34.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem35.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem36.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem37.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem38.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem39.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem40.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem41.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem42.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem43.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem44.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem45.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem46.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem47.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem48.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem49.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem50.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem51.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem52.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem53.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem54.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem55.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem56.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem57.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem58.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem59.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem60.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem61.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem62.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem63.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem64.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem65.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem66.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem67.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem68.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem69.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem70.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem71.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem72.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem73.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem74.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem75.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem76.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem77.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem78.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem79.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem80.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem81.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem82.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem83.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem84.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem85.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem86.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem87.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem88.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem89.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem90.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem91.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem92.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem93.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem94.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem95.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem96.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem97.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem98.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem99.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ToolStripMenuItem100.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)
            ' ToolStripMenuItem101 ends the back colour run. The fore colour run below repeats the
            ' same items in the same order.
            ToolStripMenuItem101.BackColor = Color.FromArgb(colorbackA, colorbackR, colorbackG, colorbackB)


            ' The fore colour run mirrors the back colour run item for item: A10 to A100 first,
            ' then ToolStripMenuItem2 to ToolStripMenuItem101.
            A10ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A20ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A30ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A40ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A50ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A60ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A70ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A80ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A90ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            A100ToolStripMenuItem.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem2.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem3.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem4.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem5.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem6.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem7.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem8.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem9.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem10.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem11.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem12.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem13.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem14.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem15.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem16.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem17.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem18.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem19.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem20.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem21.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem22.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem23.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem24.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem25.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem26.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem27.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem28.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem29.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem30.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem31.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem32.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem33.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem34.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem35.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem36.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem37.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem38.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem39.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem40.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem41.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem42.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem43.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem44.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem45.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem46.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem47.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem48.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem49.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem50.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem51.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem52.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem53.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem54.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem55.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem56.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem57.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem58.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem59.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem60.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem61.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem62.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem63.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem64.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem65.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem66.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem67.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem68.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem69.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem70.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem71.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem72.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem73.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem74.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem75.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem76.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem77.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem78.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem79.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem80.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem81.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem82.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem83.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem84.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem85.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem86.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem87.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem88.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem89.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem90.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem91.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem92.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem93.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem94.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem95.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem96.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem97.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem98.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem99.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ToolStripMenuItem100.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' ToolStripMenuItem101 ends the fore colour run. After this, only the stop image
            ' remains to be loaded before the theme branch closes.
            ToolStripMenuItem101.ForeColor = Color.FromArgb(themeforecoloA, themeforecoloR, themeforecoloG, themeforecoloB)
            ' This final load is what PictureBox5 shows, replacing the resource image set above.
            ' The stop menu item is pointed at the same new image, so the two match again.
            PictureBox5.Image = Image.FromFile(dostheme + "\" + themesel(0) + "\" + "btstop.png")
            StopToolStripMenuItem.Image = PictureBox5.Image


        End If
        ' PictureBox2 is hidden after its AllowDrop was switched on. A hidden control receives no
        ' drops, so drag-and-drop onto it only works once other code shows it.
        PictureBox2.Hide()

        ' The label is set again after the settings and theme, so it is right even when
        ' settings1.txt is missing or its volume is 0.
        Label1.Text = "volume: " + CStr(AxWindowsMediaPlayer1.settings.volume) + "%"
        ' This turns off the player's own right-click menu.
        AxWindowsMediaPlayer1.enableContextMenu = False
        ' These playback controls start disabled, and nothing in this routine enables them again.
        VitesseToolStripMenuItem.Enabled = False
        AllaiAToolStripMenuItem.Enabled = False
        PlayToolStripMenuItem1.Enabled = False
        PauseToolStripMenuItem.Enabled = False
        StopToolStripMenuItem.Enabled = False
        PleinToolStripMenuItem.Enabled = False
        ' The stop, full-screen and play picture boxes are disabled along with their menu items,
        ' so their Click events do not fire until they are enabled elsewhere. PictureBox4 and
        ' PictureBox8 are not disabled here.
        PictureBox5.Enabled = False
        PictureBox6.Enabled = False
        PictureBox7.Enabled = False
        AjoutéAuFavorisToolStripMenuItem.Enabled = False
        ' TextBox1 starts hidden, and nothing after this point in finiload shows it.
        TextBox1.Hide()

        ' The lançer file must exist; ReadAllLines throws otherwise.
        Dim list As String() = System.IO.File.ReadAllLines(lançer)
        ' startdb is called only after the lançer file has been read, so a missing lançer file
        ' means startdb never runs during this call.
        startdb()

        ' Timer4 starts only after startdb returns, so an exception from startdb leaves Timer4 and
        ' every later timer unstarted.
        Timer4.Start()

        ' Label2 was hidden earlier, so this text is set while it is invisible.
        Label2.Text = min
        ' Timer6 starts after Label2's text is set, so that text is already in place before Timer6
        ' can tick.
        Timer6.Start()

        ' The first line of the dev file must be numeric. A value of 1 shows the Test menu, and
        ' any other number hides it.
        Dim list2 As String() = File.ReadAllLines(dev)
        ' The dev file is read with the same string-to-number comparison as the other checks, and
        ' an empty file throws IndexOutOfRangeException. TestToolStripMenuItem was already
        ' coloured by the custom theme, whatever visibility it gets here.
        If list2(0) = 1 Then
            TestToolStripMenuItem.Visible = True

        Else
            TestToolStripMenuItem.Visible = False
        End If

        ' First settings migration. This read is not guarded by File.Exists, so settings1.txt must
        ' exist at this point even though the block above tolerates its absence. A file with only
        ' four lines makes dq(4) throw IndexOutOfRangeException, and the Catch appends a fifth
        ' line of 0. For example, 50/1/0/0 becomes 50/1/0/0/0. A non-numeric fifth line also fails
        ' the comparison and is replaced with 0.
        Dim dq As String() = File.ReadAllLines(monfichier)
        ' This Try detects a missing fifth line through the exception it causes. The Catch then
        ' repairs the file instead of reporting the error.
        Try
            ' When a valid fifth line exists, as in 50/1/0/0/1 or 50/1/0/0/0, the comparison runs
            ' quietly, the empty body does nothing and the file is left unchanged.
            If dq(4) = 1 Then


            End If
        Catch ex As Exception
            ' The file must have at least four lines. With fewer, these reads throw inside the
            ' Catch, and the exception leaves finiload, skipping the second migration and Timer11.
            Dim myother As String = dq(0)
            ' The first four lines are copied as text, so their values pass through unchanged,
            ' even if they are not numeric.
            Dim myother1 As String = dq(1)
            Dim myother2 As String = dq(2)
            Dim myother3 As String = dq(3)
            ' myother4 is an Integer, so WriteLine writes the digit 0 as the new fifth line.
            Dim myother4 As Integer = 0
            ' This StreamWriter constructor overwrites the file, so every line to keep must be
            ' written back here. If it was a non-numeric fifth line that failed, lines six onward
            ' are dropped, and the second migration then writes its defaults for them.
            Dim Writer As New System.IO.StreamWriter(monfichier)
            ' Lines go back in their original order, so indexes 0 to 3 keep the same meaning for
            ' later reads and for the next startup.
            Writer.WriteLine(myother)
            Writer.WriteLine(myother1)
            Writer.WriteLine(myother2)
            Writer.WriteLine(myother3)
            Writer.WriteLine(myother4)
            ' Close must run before the reread just below. It flushes the five new lines and
            ' releases the file. Without it the reread could fail to open the file or miss the new
            ' line.
            Writer.Close()
        End Try
        ' The file is read again rather than reusing dq, because the Catch may have rewritten it.
        ' After 50/1/0/0 becomes 50/1/0/0/0, dq0 holds five entries, so dq0(5) throws and the
        ' second Catch runs.
        Dim dq0 As String() = File.ReadAllLines(monfichier)
        ' The second migration follows the same pattern: a missing or invalid sixth or seventh
        ' line is detected by the exception it raises and is then replaced.
        Try
            ' dq0(6) is only read when dq0(5) equals 1. So a file whose sixth line is 0 and that
            ' has no seventh line passes without reaching the Catch. A non-numeric sixth or
            ' seventh line throws InvalidCastException and also lands in the Catch, which
            ' overwrites both lines with 1 and 5.
            If dq0(5) = 1 Then

                ' The saved period is in minutes, and the interval is minutes × 60000 ms. For
                ' example, 5 gives 300000 and 60 gives 3600000. Only 1, 3 and the multiples of 5
                ' up to 60 are matched. Any other value leaves Timer25 stopped without an error.
                If dq0(6) = 5 Then
                    ' 5 minutes times 60000 gives 300000 ms, the interval set for the default
                    ' value that the Catch below writes.
                    Timer25.Interval = 300000
                    Timer25.Start()
                ElseIf dq0(6) = 1 Then
                    ' 1 minute times 60000 gives 60000 ms, the shortest period matched here.
                    Timer25.Interval = 60000
                    Timer25.Start()
                ElseIf dq0(6) = 3 Then
                    ' 3 minutes times 60000 gives 180000 ms.
                    Timer25.Interval = 180000
                    Timer25.Start()
                ElseIf dq0(6) = 10 Then
                    ' From 10 minutes onward the matched values go up in steps of 5, so each
                    ' interval below is 300000 ms longer than the one before.
                    Timer25.Interval = 600000
                    Timer25.Start()
                ElseIf dq0(6) = 15 Then
                    Timer25.Interval = 900000
                    Timer25.Start()
                ElseIf dq0(6) = 20 Then
                    Timer25.Interval = 1200000
                    Timer25.Start()
                ElseIf dq0(6) = 25 Then
                    Timer25.Interval = 1500000
                    Timer25.Start()
                ElseIf dq0(6) = 30 Then
                    Timer25.Interval = 1800000
                    Timer25.Start()
                ElseIf dq0(6) = 35 Then
                    Timer25.Interval = 2100000
                    Timer25.Start()
                ElseIf dq0(6) = 40 Then
                    Timer25.Interval = 2400000
                    Timer25.Start()
                ElseIf dq0(6) = 45 Then
                    Timer25.Interval = 2700000
                    Timer25.Start()
                ElseIf dq0(6) = 50 Then
                    ' 50 minutes times 60000 gives 3000000 ms.
                    Timer25.Interval = 3000000
                    Timer25.Start()
                ElseIf dq0(6) = 55 Then
                    Timer25.Interval = 3300000
                    Timer25.Start()
                ElseIf dq0(6) = 60 Then
                    Timer25.Interval = 3600000
                    ' 60 minutes times 60000 gives 3600000 ms, the longest period matched.
                    Timer25.Start()
                End If

            End If

            ' Timer11 starts on both paths: here when the settings parse, and in the Catch when
            ' they had to be rewritten.
            Timer11.Start()

        Catch ex As Exception
            ' The defaults written here only take effect at the next startup, because this branch
            ' starts Timer11 but never Timer25. The rewrite needs at least five lines, which the
            ' first migration above guarantees once it has run to completion. With fewer lines,
            ' count(4) throws out of the Sub.
            Dim count() As String = File.ReadAllLines(monfichier)
            ' The first five lines are copied as text, so the values from the first migration
            ' survive this rewrite.
            Dim myother As String = count(0)
            Dim myother1 As String = count(1)
            Dim myother2 As String = count(2)
            Dim myother3 As String = count(3)
            Dim myother4 As String = count(4)
            ' 1 and 5 become the sixth and seventh lines. For example, 50/1/0/0 on disk becomes
            ' 50/1/0/0/0 in the first migration and then 50/1/0/0/0/1/5 here. On the next startup
            ' dq0(5) is 1 and dq0(6) is 5, so Timer25 gets 300000 ms.
            Dim myother5 As Integer = 1
            Dim myother6 As Integer = 5
            ' This StreamWriter constructor truncates the file, so anything after the seventh line
            ' is lost.
            Dim writing As New System.IO.StreamWriter(monfichier)
            writing.WriteLine(myother)
            writing.WriteLine(myother1)
            writing.WriteLine(myother2)
            writing.WriteLine(myother3)
            writing.WriteLine(myother4)
            writing.WriteLine(myother5)
            writing.WriteLine(myother6)
            ' Close flushes all seven lines to disk before Timer11 starts and before any other
            ' code reads settings1.txt.
            writing.Close()
            Timer11.Start()

        End Try
    End Sub


End Class
