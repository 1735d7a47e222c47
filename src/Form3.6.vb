' Restores the saved state of the settings form by reading a series of small text files, each
' holding one value per line, and copying those values into switches, combo boxes, check boxes and
' images. The single method finiload runs from top to bottom: it first locks or hides some
' controls, then applies the accent colour, then restores the marker count, music image, time
' effect, favourite playlists, markers, radio categories, history and the option files in turn.
' Values are compared as numbers against fixed line positions in each file, and the colour and
' marker choices are also stored in couleurtemps and marqueurtempsa.
Imports System.IO

Partial Public Class Form3
    Inherits Form

    ''' <summary>
    ''' Every file is indexed by line position, so each file must exist and hold as many lines as
    ''' the code reads. File.ReadAllLines throws when a file is absent, and an index past the end
    ''' throws IndexOutOfRangeException; only the settings1, notification and password reads are
    ''' guarded. The String lines are compared with Integer literals, so Visual Basic converts each
    ''' line to a number, and a line that is not numeric throws InvalidCastException.
    ''' </summary>
    Public Sub finiload()
        ' Button5 and the two time combo boxes start disabled. ComboBox7 and ComboBox8 still
        ' receive their saved text further down, so they show a value without being editable at
        ' load. ListBox1 must already have a ContextMenuStrip attached, otherwise reading its
        ' Enabled property throws NullReferenceException.
        Button5.Enabled = False
        ComboBox7.Enabled = False
        ComboBox8.Enabled = False
        ListBox1.ContextMenuStrip.Enabled = False
        ' Button1, Button9, Button10 and labels 10 and 11 start hidden, and nothing in finiload
        ' shows them again.
        Button1.Hide()
        Label10.Hide()
        Label11.Hide()
        Button9.Hide()
        Button10.Hide()
        'verification de la couleur
        Dim couleur As String() = File.ReadAllLines(variable.couleur)
        ' The first line of the colour file picks one of four accent colours: 0 is orange (255,
        ' 128, 0), 1 green, 2 blue, 3 red. Each branch recolours the same set of controls:
        ' switches 1 to 19 in both CheckedOnColor and FillColor, progress bars 1 to 8 and tab
        ' controls 1 to 6. A control added to one branch must therefore be added to all four. Any
        ' other value matches no branch and leaves the designer colours and couleurtemps as they
        ' were.
        If couleur(0) = 0 Then
            couleurtemps = 0
            GunaGoogleSwitch16.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch17.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch18.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch19.CheckedOnColor = Color.FromArgb(255, 128, 0)
            '______________

            GunaGoogleSwitch16.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch17.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch18.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch19.FillColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar1.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar2.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar3.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar4.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar5.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar6.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar7.ProgressColor = Color.FromArgb(255, 128, 0)
            CircularProgressBar8.ProgressColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch1.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch1.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch2.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch2.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch3.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch3.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch4.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch4.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch5.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch5.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch6.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch6.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch7.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch7.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch8.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch8.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch9.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch9.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch10.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch10.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch11.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch11.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch12.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch12.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch13.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch13.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch14.FillColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch14.CheckedOnColor = Color.FromArgb(255, 128, 0)
            ChromeTabcontrol1.SquareColor = Color.FromArgb(255, 128, 0)
            ChromeTabcontrol2.SquareColor = Color.FromArgb(255, 128, 0)
            ChromeTabcontrol3.SquareColor = Color.FromArgb(255, 128, 0)
            ChromeTabcontrol4.SquareColor = Color.FromArgb(255, 128, 0)
            ChromeTabcontrol5.SquareColor = Color.FromArgb(255, 128, 0)
            ChromeTabcontrol6.SquareColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch15.CheckedOnColor = Color.FromArgb(255, 128, 0)
            GunaGoogleSwitch15.FillColor = Color.FromArgb(255, 128, 0)
            ' The four swatch pictures act as a selector. Only the swatch matching the chosen
            ' colour gets its _sel image, and the other three get their plain image, so here
            ' orange is marked and green, blue and red are not.
            PictureBox7.Image = My.Resources.orange_sel
            PictureBox8.Image = My.Resources.vert
            PictureBox9.Image = My.Resources.bleu
            PictureBox10.Image = My.Resources.rouge
        ElseIf couleur(0) = 1 Then
            ' couleurtemps records the index that was applied, 1 for green here, and stays
            ' untouched when no branch matches.
            couleurtemps = 1
            GunaGoogleSwitch16.CheckedOnColor = Color.Green
            GunaGoogleSwitch17.CheckedOnColor = Color.Green
            GunaGoogleSwitch18.CheckedOnColor = Color.Green
            GunaGoogleSwitch19.CheckedOnColor = Color.Green
            '______________

            GunaGoogleSwitch16.FillColor = Color.Green
            GunaGoogleSwitch17.FillColor = Color.Green
            GunaGoogleSwitch18.FillColor = Color.Green
            GunaGoogleSwitch19.FillColor = Color.Green
            CircularProgressBar1.ProgressColor = Color.Green
            CircularProgressBar2.ProgressColor = Color.Green
            CircularProgressBar3.ProgressColor = Color.Green
            CircularProgressBar4.ProgressColor = Color.Green
            CircularProgressBar5.ProgressColor = Color.Green
            CircularProgressBar6.ProgressColor = Color.Green
            CircularProgressBar7.ProgressColor = Color.Green
            CircularProgressBar8.ProgressColor = Color.Green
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
            GunaGoogleSwitch8.FillColor = Color.Green
            GunaGoogleSwitch8.CheckedOnColor = Color.Green
            GunaGoogleSwitch9.FillColor = Color.Green
            GunaGoogleSwitch9.CheckedOnColor = Color.Green
            GunaGoogleSwitch10.FillColor = Color.Green
            GunaGoogleSwitch10.CheckedOnColor = Color.Green
            GunaGoogleSwitch11.FillColor = Color.Green
            GunaGoogleSwitch11.CheckedOnColor = Color.Green
            GunaGoogleSwitch12.FillColor = Color.Green
            GunaGoogleSwitch12.CheckedOnColor = Color.Green
            GunaGoogleSwitch13.FillColor = Color.Green
            GunaGoogleSwitch13.CheckedOnColor = Color.Green
            GunaGoogleSwitch14.FillColor = Color.Green
            GunaGoogleSwitch14.CheckedOnColor = Color.Green
            ChromeTabcontrol1.SquareColor = Color.Green
            ChromeTabcontrol2.SquareColor = Color.Green
            ChromeTabcontrol3.SquareColor = Color.Green
            ChromeTabcontrol4.SquareColor = Color.Green
            ChromeTabcontrol5.SquareColor = Color.Green
            ChromeTabcontrol6.SquareColor = Color.Green
            GunaGoogleSwitch15.CheckedOnColor = Color.Green
            GunaGoogleSwitch15.FillColor = Color.Green
            PictureBox7.Image = My.Resources.orange
            PictureBox8.Image = My.Resources.vert_sel
            PictureBox9.Image = My.Resources.bleu
            PictureBox10.Image = My.Resources.rouge
        ElseIf couleur(0) = 2 Then
            couleurtemps = 2
            GunaGoogleSwitch16.CheckedOnColor = Color.Blue
            GunaGoogleSwitch17.CheckedOnColor = Color.Blue
            GunaGoogleSwitch18.CheckedOnColor = Color.Blue
            GunaGoogleSwitch19.CheckedOnColor = Color.Blue
            '______________

            GunaGoogleSwitch16.FillColor = Color.Blue
            GunaGoogleSwitch17.FillColor = Color.Blue
            GunaGoogleSwitch18.FillColor = Color.Blue
            GunaGoogleSwitch19.FillColor = Color.Blue
            CircularProgressBar1.ProgressColor = Color.Blue
            CircularProgressBar2.ProgressColor = Color.Blue
            CircularProgressBar3.ProgressColor = Color.Blue
            CircularProgressBar4.ProgressColor = Color.Blue
            CircularProgressBar5.ProgressColor = Color.Blue
            CircularProgressBar6.ProgressColor = Color.Blue
            CircularProgressBar7.ProgressColor = Color.Blue
            CircularProgressBar8.ProgressColor = Color.Blue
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
            GunaGoogleSwitch8.FillColor = Color.Blue
            GunaGoogleSwitch8.CheckedOnColor = Color.Blue
            GunaGoogleSwitch9.FillColor = Color.Blue
            GunaGoogleSwitch9.CheckedOnColor = Color.Blue
            GunaGoogleSwitch10.FillColor = Color.Blue
            GunaGoogleSwitch10.CheckedOnColor = Color.Blue
            GunaGoogleSwitch11.FillColor = Color.Blue
            GunaGoogleSwitch11.CheckedOnColor = Color.Blue
            GunaGoogleSwitch12.FillColor = Color.Blue
            GunaGoogleSwitch12.CheckedOnColor = Color.Blue
            GunaGoogleSwitch13.FillColor = Color.Blue
            GunaGoogleSwitch13.CheckedOnColor = Color.Blue
            GunaGoogleSwitch14.FillColor = Color.Blue
            GunaGoogleSwitch14.CheckedOnColor = Color.Blue
            GunaGoogleSwitch15.FillColor = Color.Blue
            GunaGoogleSwitch15.CheckedOnColor = Color.Blue
            ChromeTabcontrol1.SquareColor = Color.Blue
            ChromeTabcontrol2.SquareColor = Color.Blue
            ChromeTabcontrol3.SquareColor = Color.Blue
            ChromeTabcontrol4.SquareColor = Color.Blue
            ChromeTabcontrol5.SquareColor = Color.Blue
            ChromeTabcontrol6.SquareColor = Color.Blue
            PictureBox7.Image = My.Resources.orange
            PictureBox8.Image = My.Resources.vert
            PictureBox9.Image = My.Resources.bleu_sel
            PictureBox10.Image = My.Resources.rouge
        ElseIf couleur(0) = 3 Then
            couleurtemps = 3
            GunaGoogleSwitch16.CheckedOnColor = Color.Red
            GunaGoogleSwitch17.CheckedOnColor = Color.Red
            GunaGoogleSwitch18.CheckedOnColor = Color.Red
            GunaGoogleSwitch19.CheckedOnColor = Color.Red
            '______________

            GunaGoogleSwitch16.FillColor = Color.Red
            GunaGoogleSwitch17.FillColor = Color.Red
            GunaGoogleSwitch18.FillColor = Color.Red
            GunaGoogleSwitch19.FillColor = Color.Red
            CircularProgressBar1.ProgressColor = Color.Red
            CircularProgressBar2.ProgressColor = Color.Red
            CircularProgressBar3.ProgressColor = Color.Red
            CircularProgressBar4.ProgressColor = Color.Red
            CircularProgressBar5.ProgressColor = Color.Red
            CircularProgressBar6.ProgressColor = Color.Red
            CircularProgressBar7.ProgressColor = Color.Red
            CircularProgressBar8.ProgressColor = Color.Red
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
            GunaGoogleSwitch8.FillColor = Color.Red
            GunaGoogleSwitch8.CheckedOnColor = Color.Red
            GunaGoogleSwitch9.FillColor = Color.Red
            GunaGoogleSwitch9.CheckedOnColor = Color.Red
            GunaGoogleSwitch10.FillColor = Color.Red
            GunaGoogleSwitch10.CheckedOnColor = Color.Red
            GunaGoogleSwitch11.FillColor = Color.Red
            GunaGoogleSwitch11.CheckedOnColor = Color.Red
            GunaGoogleSwitch12.FillColor = Color.Red
            GunaGoogleSwitch12.CheckedOnColor = Color.Red
            GunaGoogleSwitch13.FillColor = Color.Red
            GunaGoogleSwitch13.CheckedOnColor = Color.Red
            GunaGoogleSwitch14.FillColor = Color.Red
            GunaGoogleSwitch14.CheckedOnColor = Color.Red
            GunaGoogleSwitch15.FillColor = Color.Red
            GunaGoogleSwitch15.CheckedOnColor = Color.Red
            ChromeTabcontrol1.SquareColor = Color.Red
            ChromeTabcontrol2.SquareColor = Color.Red
            ChromeTabcontrol3.SquareColor = Color.Red
            ChromeTabcontrol4.SquareColor = Color.Red
            ChromeTabcontrol5.SquareColor = Color.Red
            ChromeTabcontrol6.SquareColor = Color.Red
            PictureBox7.Image = My.Resources.orange
            PictureBox8.Image = My.Resources.vert
            PictureBox9.Image = My.Resources.bleu
            PictureBox10.Image = My.Resources.rouge_sel
        End If

        ' The marker file's first line must be 3, 5 or a multiple of 5 from 10 to 60. The matching
        ' "N marqueur" entry is selected in ComboBox18, and N is stored in marqueurtempsa. For
        ' example, a line of "25" selects "25 marqueur" and sets marqueurtempsa to 25, while a
        ' value such as 7 matches nothing and leaves both unchanged.
        Dim marqueurtemps As String() = File.ReadAllLines(marqueurtemp)
        If marqueurtemps(0) = 3 Then
            ComboBox18.SelectedItem = "3 marqueur"
            marqueurtempsa = 3
        ElseIf marqueurtemps(0) = 5 Then
            ComboBox18.SelectedItem = "5 marqueur"
            marqueurtempsa = 5
        ElseIf marqueurtemps(0) = 10 Then
            ComboBox18.SelectedItem = "10 marqueur"
            marqueurtempsa = 10
        ElseIf marqueurtemps(0) = 15 Then
            ComboBox18.SelectedItem = "15 marqueur"
            marqueurtempsa = 15
        ElseIf marqueurtemps(0) = 20 Then
            ComboBox18.SelectedItem = "20 marqueur"
            marqueurtempsa = 20
        ElseIf marqueurtemps(0) = 25 Then
            ComboBox18.SelectedItem = "25 marqueur"
            marqueurtempsa = 25
        ElseIf marqueurtemps(0) = 30 Then
            ComboBox18.SelectedItem = "30 marqueur"
            marqueurtempsa = 30
        ElseIf marqueurtemps(0) = 35 Then
            ComboBox18.SelectedItem = "35 marqueur"
            marqueurtempsa = 35
        ElseIf marqueurtemps(0) = 40 Then
            ComboBox18.SelectedItem = "40 marqueur"
            marqueurtempsa = 40
        ElseIf marqueurtemps(0) = 45 Then
            ComboBox18.SelectedItem = "45 marqueur"
            marqueurtempsa = 45
        ElseIf marqueurtemps(0) = 50 Then
            ComboBox18.SelectedItem = "50 marqueur"
            marqueurtempsa = 50
        ElseIf marqueurtemps(0) = 55 Then
            ComboBox18.SelectedItem = "55 marqueur"
            marqueurtempsa = 55
        ElseIf marqueurtemps(0) = 60 Then
            ComboBox18.SelectedItem = "60 marqueur"
            marqueurtempsa = 60
        End If
        'verification de l'image de la musique
        Dim imgmusique As String() = File.ReadAllLines(variable.imgmusique)
        ' A first line of 1 means a custom image is saved. Line index 1 is a display name that is
        ' added to ComboBox15 and selected, and index 2 is an image path loaded into PictureBox13
        ' and shown, so three lines are needed. Any other first value selects the "Part default"
        ' entry and leaves PictureBox13 as it is.
        If imgmusique(0) = 1 Then
            ComboBox15.Items.Add(imgmusique(1))
            ComboBox15.SelectedItem = imgmusique(1)
            PictureBox13.Image = Image.FromFile(imgmusique(2))
            PictureBox13.Show()
        Else
            ComboBox15.SelectedItem = "Part default"
        End If
        'verification de l'effet temps
        Dim effett As String() = File.ReadAllLines(ettt)
        ' Same three-line layout as the music image file: a flag of 1, then a name added to and
        ' selected in ComboBox16, then a file path. The path is not opened here; it is only kept
        ' in OpenFileDialog3.FileName.
        If effett(0) = 1 Then
            ComboBox16.Items.Add(effett(1))
            ComboBox16.SelectedItem = effett(1)
            OpenFileDialog3.FileName = effett(2)
        Else
            ComboBox16.SelectedItem = "Part default"
        End If
        'verification du playlist favoris
        For Each dosspl As String In Directory.GetDirectories(Favoris1)
            Dim dir As New IO.FileInfo(dosspl)
            ListBox1.Items.Add(dir.Name)
        Next
        '____________________________________________________________________________________________________________
        'ajouter marqueur a la liste
        For Each marqueur As String In Directory.GetFiles(variable.marqueur)
            Dim di As New IO.FileInfo(marqueur)
            ComboBox9.Items.Add(di.Name.Replace(".txt", ""))
        Next
        If ComboBox9.Items.Count = 0 Then
            Button2.Hide()
        Else
            Button2.Show()
        End If
        '___________________________________________________________________________________________________________
        'verification des radio dans les playlists radio
        For Each cate As String In Directory.GetDirectories(radio)
            Dim dir As New IO.FileInfo(cate)
            ComboBox6.Items.Add(dir.Name)
            ComboBox5.Items.Add(dir.Name)
        Next
        '____________________________________________________________________________________________________________
        'Defini le lecteur reconnaisseur de photos et video sur part default
        AxWindowsMediaPlayer1.Hide()
        Label6.Hide()
        Label7.Hide()
        '_____________________________________________________________________________
        'afficher historique
        Dim lecteur3 As New StreamReader(historique)
        Do While lecteur3.Peek >= 0
            ListBox2.Items.Add(lecteur3.ReadLine)
        Loop
        lecteur3.Close()
        '______________________________________________________________________________
        Dim lecture As String() = File.ReadAllLines(fichiermisauto)
        If lecture(0) = 1 Then
            GunaGoogleSwitch15.Checked = True
        Else
            GunaGoogleSwitch15.Checked = False
        End If
        '_____________________________________________________________________________
        If CheckBox1.Checked = False Then
            ComboBox1.Enabled = False
        Else
            ComboBox1.Enabled = True
        End If
        '_____________________________________________________________________________
        If File.Exists(settings1) Then
            Dim setting1 As String() = File.ReadAllLines(settings1)
            'taille de chaque fichier pour la suppresion 
            If setting1(0) = 0 Then
            Else
                ' A nonzero filter value checks CheckBox1 and writes the raw value, such as "50",
                ' into ComboBox1's text. A zero leaves both untouched.
                CheckBox1.Checked = True
                ComboBox1.Text = setting1(0) ' filtrage
            End If
            'temps
            If setting1(5) = 0 Then
                GunaGoogleSwitch8.Checked = False
            Else
                GunaGoogleSwitch8.Checked = True
                ' Index 6 holds a number of minutes and is mapped to the matching ComboBox14
                ' label. For example, 15 selects "15 minute", and 60 selects "1 heurs " with its
                ' trailing space, so the combo item must carry exactly that text. Any value
                ' outside these fourteen leaves the selection unchanged.
                If setting1(6) = 1 Then
                    ComboBox14.SelectedItem = "1 minute"
                ElseIf setting1(6) = 3 Then
                    ComboBox14.SelectedItem = "3 minute"
                ElseIf setting1(6) = 5 Then
                    ComboBox14.SelectedItem = "5 minute"
                ElseIf setting1(6) = 10 Then
                    ComboBox14.SelectedItem = "10 minute"
                ElseIf setting1(6) = 15 Then
                    ComboBox14.SelectedItem = "15 minute"
                ElseIf setting1(6) = 20 Then
                    ComboBox14.SelectedItem = "20 minute"
                ElseIf setting1(6) = 25 Then
                    ComboBox14.SelectedItem = "25 minute"
                ElseIf setting1(6) = 30 Then
                    ComboBox14.SelectedItem = "30 minute"
                ElseIf setting1(6) = 35 Then
                    ComboBox14.SelectedItem = "35 minute"
                ElseIf setting1(6) = 40 Then
                    ComboBox14.SelectedItem = "40 minute"
                ElseIf setting1(6) = 45 Then
                    ComboBox14.SelectedItem = "45 minute"
                ElseIf setting1(6) = 50 Then
                    ComboBox14.SelectedItem = "50 minute"
                ElseIf setting1(6) = 55 Then
                    ComboBox14.SelectedItem = "55 minute"
                ElseIf setting1(6) = 60 Then
                    ComboBox14.SelectedItem = "1 heurs "
                End If
            End If
            '_____________________________________________________________________-
            'nettoyage automatique
            If setting1(1) = 1 Then
                ' Indices 1, 3 and 4 can only turn their switches on. Any value other than 1
                ' leaves GunaGoogleSwitch4, 2 and 3 in whatever state they already had.
                GunaGoogleSwitch4.Checked = True
            Else

            End If
            'miniature auto
            If setting1(2) = 1 Then
                ' Automatic thumbnails decide whether GunaGoogleSwitch15 and its two labels are
                ' visible, so the switch restored from fichiermisauto above is shown only when
                ' index 2 is 1. When settings1 is missing, this block is skipped and those three
                ' controls keep their designer visibility.
                GunaGoogleSwitch1.Checked = True
                GunaLabel26.Show()
                GunaGoogleSwitch15.Show()
                GunaLabel27.Show()
            Else
                GunaLabel26.Hide()
                GunaGoogleSwitch15.Hide()
                GunaLabel27.Hide()
            End If
            '______________________________________________________________________
            'chan
            If setting1(3) = 1 Then
                GunaGoogleSwitch2.Checked = True
            Else

            End If
            '_______________________________________________________________-
            'fondu
            If setting1(4) = 1 Then
                GunaGoogleSwitch3.Checked = True
            Else

            End If
        End If

        '____________________________________________________________
        'afficher notification
        If File.Exists(notification) Then
            ' The notification file is optional. When it is present, a first line of 1 turns
            ' GunaGoogleSwitch5 on, and other values leave it unchanged.
            Dim notifications As String() = File.ReadAllLines(notification)
            If notifications(0) = 1 Then
                GunaGoogleSwitch5.Checked = True
            Else

            End If
        End If
        '____________________________________________________
        'verification du theme
        Dim t As String() = File.ReadAllLines(théme)
        ' Theme code 1 selects "Clair" and 2 selects "Sombre". Other values leave ComboBox3's
        ' selection as it was.
        If t(0) = 1 Then
            ComboBox3.SelectedItem = "Clair"
        ElseIf t(0) = 2 Then
            ComboBox3.SelectedItem = "Sombre"
        End If
        '____________________________________________________
        'fin programme/pc 
        Dim finpr As String() = File.ReadAllLines(setting)
        ' A first line of 1 checks CheckBox13; any other number clears it.
        If finpr(0) = 1 Then
            CheckBox13.Checked = True
        Else
            CheckBox13.Checked = False
        End If

        ' The end action is built from two files read in order. settings4 first picks "Ne rien
        ' faire" for 0 or "Effet sonore" for 1, then settings5 overrides that choice when its
        ' first line is 1 to 4. For example, settings4 "1" with settings5 "3" ends on "Arrêter
        ' l'ordinateur", while settings5 "0" keeps "Effet sonore". Swapping the two reads would
        ' change which value wins.
        Dim finppc As String() = File.ReadAllLines(settings4)
        If finppc(0) = 0 Then
            ComboBox4.SelectedItem = "Ne rien faire"
        ElseIf finppc(0) = 1 Then
            ComboBox4.SelectedItem = "Effet sonore"

        End If
        Dim finppcs As String() = File.ReadAllLines(settings5)
        If finppcs(0) = 1 Then
            ComboBox4.SelectedItem = "Fermer la session"
        ElseIf finppcs(0) = 2 Then
            ComboBox4.SelectedItem = "Verrouiller la session"
        ElseIf finppcs(0) = 3 Then
            ComboBox4.SelectedItem = "Arrêter l'ordinateur"
        ElseIf finppcs(0) = 4 Then
            ComboBox4.SelectedItem = "Mettre en veille prolonger"
        End If
        '____________________________________________
        'fermer aprés une periode de temps
        Dim fintemps As String() = File.ReadAllLines(settings2)
        ' settings2 index 0 is the delay. A value of 0 clears CheckBox15, and any other value
        ' checks it and is written as-is into ComboBox7's text. Indices 1 and 2 then switch
        ' GunaGoogleSwitch9 and 10 on only when they equal 1, so the file needs three lines.
        If fintemps(0) = 0 Then
            CheckBox15.Checked = False
        Else
            CheckBox15.Checked = True
            ComboBox7.Text = fintemps(0)
        End If
        If fintemps(1) = 1 Then
            GunaGoogleSwitch9.Checked = True
        Else

        End If
        If fintemps(2) = 1 Then
            GunaGoogleSwitch10.Checked = True
        Else

        End If
        '____________________________________________________
        'music par defaut
        Dim musiq As String() = File.ReadAllLines(musiquepar)
        ' GunaGoogleSwitch11 is only ever switched on here, by a first line of 1.
        If musiq(0) = 1 Then
            GunaGoogleSwitch11.Checked = True
        Else

        End If
        '______________________________________________________
        'faire apres un silence de 
        Dim silence As String() = File.ReadAllLines(settings3)
        ' settings3 follows the same layout as settings2 with one more flag. Index 0 is the
        ' silence value for CheckBox19 and ComboBox8, and indices 1 to 3 each switch on
        ' GunaGoogleSwitch12, 13 or 14 when equal to 1, so four lines are needed.
        If silence(0) = 0 Then
            CheckBox19.Checked = False
        Else
            CheckBox19.Checked = True
            ComboBox8.Text = silence(0)
        End If
        If silence(1) = 1 Then
            GunaGoogleSwitch12.Checked = True
        Else

        End If
        If silence(2) = 1 Then
            GunaGoogleSwitch13.Checked = True
        Else

        End If
        If silence(3) = 1 Then
            GunaGoogleSwitch14.Checked = True
        Else

        End If
        'mots de passe
        Try
            ' The first line of the profile's passe.txt is compared with the first line of
            ' passtemps.txt under compte. When they are equal, CheckBox27 is checked and Button39
            ' is disabled.
            Dim pass As String() = File.ReadAllLines(dosprofils + "/" + nomprofils + "/passe.txt")
            Dim pass1 As String() = File.ReadAllLines(compte & "passtemps.txt")
            If pass(0) = pass1(0) Then
                CheckBox27.Checked = True
                Button39.Enabled = False
            Else
                CheckBox27.Checked = False
                ' On a mismatch, CheckBox27 is cleared. When the profile has a passe.txt, the form
                ' also switches to change-password mode: Button38's text changes, Button39 is
                ' enabled and CheckBox27 is locked. Without that file, nothing else changes.
                If File.Exists(dosprofils + nomprofils + "/passe.txt") Then
                    Button38.Text = "Modifier votre mots de passe"
                    Button39.Enabled = True
                    CheckBox27.Enabled = False
                Else
                End If
            End If
        Catch ex As Exception
            ' Any exception from the block above, such as a missing file or a file with no first
            ' line, lands here and is handled like a mismatch. A password that cannot be read
            ' therefore leaves CheckBox27 unchecked.
            CheckBox27.Checked = False
            If File.Exists(dosprofils + nomprofils + "/passe.txt") Then
                Button38.Text = "Modifier votre mots de passe"
                Button39.Enabled = True
                CheckBox27.Enabled = False
            Else
            End If
        End Try

    End Sub

End Class
