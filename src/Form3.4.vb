Imports System.IO
Imports System.Media
Imports System.Security.Cryptography
Imports Guna.UI.WinForms
Imports WMPLib
Imports System.Net
Imports System.Resources
Imports AxWMPLib
Imports renrevel

Partial Public Class Form3
    Inherits Form

    ''' <summary>
    ''' Load fills every tab from the settings files. Each file read before the Try must exist and
    ''' hold at least as many lines as are indexed, otherwise Load throws, because only the network
    ''' section is wrapped in Try.
    ''' </summary>
    Private Function pourcentage(barre As CircularProgressBar.CircularProgressBar, valeur As Double) As Integer
        ' Rounds first and then clamps into the bar's own range, so the caller can assign the
        ' result to Value without going outside Minimum to Maximum. With Minimum 0 and Maximum
        ' 100, 104.6 rounds to 105 and Min(100, 105) gives 100, -3.2 rounds to -3 and Max(0, -3)
        ' gives 0, and 42.4 stays 42. Math.Round with no mode rounds halves to even, so 2.5 gives
        ' 2 and 3.5 gives 4. Only values that CInt can convert get clamped. NaN or an infinity,
        ' which a zero divisor produces in the callers, reaches CInt first and throws
        ' OverflowException.
        Return Math.Max(barre.Minimum, Math.Min(barre.Maximum, CInt(Math.Round(valeur))))
    End Function

    ''' <summary>
    ''' Load fills the settings screen in a fixed order: the one-line choice files, the theme folder
    ''' list, the storage figures, the profile, the colours, the backup schedule, a clean-up of
    ''' leftover account files, the year list, and last the network check. That network block is the
    ''' only place where Load hands over to finiload or loadco, so it has to stay last. An exception
    ''' in any earlier step ends Load there, leaves the form partly filled and skips the network
    ''' block entirely. Several steps read members of the default Form1 instance, so Form1 must
    ''' already be set up when this form loads.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ReadAllLines opens, reads and closes the file in one call, so the settings file is not
        ' left locked while the form is open. The "/" joined after dosparamètres is accepted on
        ' Windows because .NET takes either separator in a path. A missing file throws
        ' FileNotFoundException. An empty file gives a zero-length array, and autosto(0) then
        ' throws IndexOutOfRangeException before any control is filled.
        Dim autosto As String() = IO.File.ReadAllLines(dosparamètres & "/autostop.txt")
        ' The first line is compared as a number, so "3" and "03" both match 3. Non-numeric text
        ' throws, and any value outside 0 to 10 leaves ComboBox20 unchanged.
        If autosto(0) = 0 Then
            ' These texts must match the ComboBox20 items character for character for the
            ' selection to take effect.
            ComboBox20.SelectedItem = "Désactivée"
        ElseIf autosto(0) = 1 Then
            ComboBox20.SelectedItem = "1 heurs"
        ElseIf autosto(0) = 2 Then
            ComboBox20.SelectedItem = "2 heurs"
        ElseIf autosto(0) = 3 Then
            ComboBox20.SelectedItem = "3 heurs"
        ElseIf autosto(0) = 4 Then
            ComboBox20.SelectedItem = "4 heurs"
        ElseIf autosto(0) = 5 Then
            ComboBox20.SelectedItem = "5 heurs"
        ElseIf autosto(0) = 6 Then
            ComboBox20.SelectedItem = "6 heurs"
        ElseIf autosto(0) = 7 Then
            ComboBox20.SelectedItem = "7 heurs"
        ElseIf autosto(0) = 8 Then
            ComboBox20.SelectedItem = "8 heurs"
        ElseIf autosto(0) = 9 Then
            ComboBox20.SelectedItem = "9 heurs"
        ElseIf autosto(0) = 10 Then
            ComboBox20.SelectedItem = "10 heurs"
        End If

        ' FileInfo is used only for Name, which for a folder path is its last segment. So each
        ' subfolder of dostheme becomes one ComboBox3 entry.
        Dim directoryfiles As String() = Directory.GetDirectories(dostheme)
        ' Directory.GetDirectories lists only the first level of dostheme, in no guaranteed order,
        ' and throws DirectoryNotFoundException if dostheme does not exist. The order of theme
        ' names in ComboBox3 therefore follows whatever the file system returns.
        For Each folder As String In directoryfiles
            Dim mapfactu As New IO.FileInfo(folder)

            ' ComboBox3 is not cleared first, so each folder name is appended after whatever items
            ' it already holds. The theme choice further down selects by text. A custom theme can
            ' therefore appear as selected only if its folder exists in dostheme at the moment
            ' this loop runs.
            ComboBox3.Items.Add(mapfactu.Name)
        Next
        ' The paths are joined without a separator, so doscontroleparantal must already end with
        ' one. The parental-control state is read only from whether active.txt exists; its content
        ' is never read.
        If IO.File.Exists(doscontroleparantal & "active.txt") Then
            ' Button43 is visible only while active.txt exists. Button42's caption is set to the
            ' opposite word of that state: Désactivée while the file exists and Activer when it
            ' does not.
            Button43.Show()
            Button42.Text = "Désactivée"
        Else
            Button43.Hide()
            Button42.Text = "Activer"
        End If
        ' Only 1 turns the film switch on; any other number turns it off.
        Dim settingfilm As String() = File.ReadAllLines(Form1.settingfilm)
        ' Form1.settingfilm is read through the default Form1 instance, so it holds whatever path
        ' Form1 stored there. GunaLabel29's text is set in step with Checked, so the label and the
        ' switch agree when the form opens. If the switch handles a change of Checked, that
        ' handler runs here, during Load.
        If settingfilm(0) = 1 Then
            GunaGoogleSwitch18.Checked = True
            GunaLabel29.Text = "Activer"
        Else
            GunaGoogleSwitch18.Checked = False
            GunaLabel29.Text = "Désactivée"
        End If
        ' Two lines of the same file are used. The first chooses the ComboBox17 action and the
        ' second drives GunaGoogleSwitch17. Each of the numbers 0 to 5 maps to one of six item
        ' texts. Any other number keeps whatever ComboBox17 already showed. Both lines must be
        ' numeric, because each comparison converts the text to a number.
        Dim settingséries As String() = File.ReadAllLines(Form1.settingseries)
        If settingséries(0) = 1 Then
            ComboBox17.SelectedItem = "Effet sonore"
        ElseIf settingséries(0) = 0 Then
            ComboBox17.SelectedItem = "Ne rien faire"
        ElseIf settingséries(0) = 2 Then
            ComboBox17.SelectedItem = "Verrouiller la session"
        ElseIf settingséries(0) = 3 Then
            ComboBox17.SelectedItem = "Fermer la session"
        ElseIf settingséries(0) = 4 Then
            ComboBox17.SelectedItem = "Mettre en veille prolonger"
        ElseIf settingséries(0) = 5 Then
            ComboBox17.SelectedItem = "Arrêter l'ordinateur"
        End If
        ' The series file needs a second line. 0 turns the switch off and any other number turns
        ' it on.
        If settingséries(1) = 0 Then
            GunaGoogleSwitch17.Checked = False
            GunaLabel13.Text = "Désactivée"
        Else
            GunaGoogleSwitch17.Checked = True
            GunaLabel13.Text = "Activer"
        End If
        ' Only 1 selects the beta channel; every other value falls back to Stable.
        Dim typemise As String() = File.ReadAllLines(fichiermisajourdev)
        ' The conversion to a number happens before the test, so an empty first line throws
        ' InvalidCastException rather than falling back to Stable. Only text that converts to a
        ' number reaches the Else.
        If typemise(0) = 1 Then
            ComboBox19.SelectedItem = "Bêta"
        Else
            ComboBox19.SelectedItem = "Stable"
        End If

        ' When vrportable is 1 the update-channel controls are hidden, but ComboBox19 still
        ' receives the value read above.
        If vrportable = 1 Then
            ' Load never shows these three controls again in this mode, so with vrportable at 1
            ' they stay hidden for the rest of the form's life unless some other code shows them.
            GunaLabel28.Hide()
            ComboBox19.Hide()
            ChromeButton1.Hide()
        End If
        ' The & operator turns coutprofils into text, so a count of 3 shows as "Nombre de profils:
        ' 3".
        Label43.Text = "Nombre de profils: " & coutprofils
        ' vrportable decides both which folders are measured and what total the percentages are
        ' based on.
        If vrportable = 1 Then
            ' In this branch every share is taken against the size of Application.StartupPath. For
            ' example, a total of 2,000,000,000 bytes with a backup folder of 500,000,000 bytes
            ' gives 25.
            Dim FileSizeInBytes As Long = FolderSizeCalculator.GetFolderSize(Application.StartupPath)
            ' func_RoundTaille produces the label text. The raw Long stays in FileSizeInBytes
            ' because every percentage below divides by it.
            Dim toatil = func_RoundTaille(FileSizeInBytes)
            Label49.Text = toatil
            Dim FileSizeInBytes2 As Long = FolderSizeCalculator.GetFolderSize(repertoirebacup)
            Dim espacebacup = func_RoundTaille(FileSizeInBytes2)
            Label48.Text = espacebacup
            ' Both operands are Long, and VB's / operator always returns a Double, so the share
            ' keeps its fraction until Math.Round. For example, 500,000,000 / 2,000,000,000 gives
            ' 0.25, and times 100 gives 25. The \ operator is the one that truncates. A
            ' StartupPath size of 0 makes the quotient NaN or an infinity.
            Dim result As Double = (FileSizeInBytes2 / FileSizeInBytes) * 100

            ' A progress bar's Value must lie between its Minimum and Maximum, otherwise setting
            ' it throws. Each share is rounded to the nearest whole percent before it is assigned,
            ' and the label then shows that rounded value followed by "%".
            CircularProgressBar1.Value = CInt(Math.Round(result))
            ' The text is built from Value after the assignment, so it shows the rounded whole
            ' number and not the raw share. A share of 24.5 is stored as 24 and shown as "24%",
            ' because Math.Round rounds halves to even.
            CircularProgressBar1.Text = CircularProgressBar1.Value & "%"

            Dim FileSizeInBytes3 As Long = FolderSizeCalculator.GetFolderSize(repertoireavis)
            Dim fichierpanneauinfo = func_RoundTaille(FileSizeInBytes3)
            Label39.Text = fichierpanneauinfo
            Dim result2 As Double = (FileSizeInBytes3 / FileSizeInBytes) * 100

            CircularProgressBar3.Value = CInt(Math.Round(result2))
            CircularProgressBar3.Text = CircularProgressBar3.Value & "%"

            ' Each folder goes through the same four steps: measure it, format it for a label,
            ' divide by the StartupPath size, and round onto a bar. Film goes to Label44 and bar
            ' 4, and series goes to Label45 and bar 5.
            Dim FileSizeInBytes4 As Long = FolderSizeCalculator.GetFolderSize(film)
            Dim fichierlecteur = func_RoundTaille(FileSizeInBytes4)
            Label44.Text = fichierlecteur
            Dim result4 As Double = (FileSizeInBytes4 / FileSizeInBytes) * 100

            CircularProgressBar4.Value = CInt(Math.Round(result4))
            CircularProgressBar4.Text = CircularProgressBar4.Value & "%"

            Dim FileSizeInBytes5 As Long = FolderSizeCalculator.GetFolderSize(dossérie)
            Dim fichierseries = func_RoundTaille(FileSizeInBytes5)
            Label45.Text = fichierseries
            Dim result5 As Double = (FileSizeInBytes5 / FileSizeInBytes) * 100

            CircularProgressBar5.Value = CInt(Math.Round(result5))
            CircularProgressBar5.Text = CircularProgressBar5.Value & "%"

            Dim FileSizeInBytes6 As Long = FolderSizeCalculator.GetFolderSize(discté)
            Dim fichierhistorique = func_RoundTaille(FileSizeInBytes6)
            Label47.Text = fichierhistorique
            Dim result6 As Double = (FileSizeInBytes6 / FileSizeInBytes) * 100

            ' Results and bars are paired crosswise here. result6, the discté share, goes to
            ' CircularProgressBar7 and Label47. result7, the playlist share just below, goes to
            ' CircularProgressBar6 and Label46. The other branch uses the same pairing, so in both
            ' modes each folder appears on the same bar and label.
            CircularProgressBar7.Value = CInt(Math.Round(result6))
            CircularProgressBar7.Text = CircularProgressBar7.Value & "%"

            Dim FileSizeInBytes7 As Long = FolderSizeCalculator.GetFolderSize(dosplaylist)
            Dim fihiermusique = func_RoundTaille(FileSizeInBytes7)
            Label46.Text = fihiermusique
            Dim result7 As Double = (FileSizeInBytes7 / FileSizeInBytes) * 100

            CircularProgressBar6.Value = CInt(Math.Round(result7))
            CircularProgressBar6.Text = CircularProgressBar6.Value & "%"

            ' Only the backup, film, series, discté and playlist sizes are taken off the total.
            ' With a total of 1000, backup 100, film 300, series 200, discté 50 and playlist 50,
            ' the remainder is 300 and the bar shows 30%.
            Dim restantspace As Long = FileSizeInBytes - FileSizeInBytes2 - FileSizeInBytes4 - FileSizeInBytes5 - FileSizeInBytes6 - FileSizeInBytes7
            ' restantspace can be negative when the five subtracted folders together are larger
            ' than the StartupPath size, for instance when they lie outside it. func_RoundTaille
            ' then receives a negative number, and the share computed below is negative as well.
            Dim restantfinal = func_RoundTaille(restantspace)
            Label57.Text = restantfinal
            Dim result8 As Double = (restantspace / FileSizeInBytes) * 100

            CircularProgressBar8.Value = CInt(Math.Round(result8))
            CircularProgressBar8.Text = CircularProgressBar8.Value & "%"

        Else

            Dim Taille1 As Long
            Dim Files As String
            Dim oInfoC1 As FileInfo
            For Each Files In My.Computer.FileSystem.GetFiles(mesbacup)
                oInfoC1 = New FileInfo(Files)
                Taille1 = Taille1 + oInfoC1.Length
            Next

            Dim Taille2 As Long
            Dim FilesDemarrage As String
            Dim oInfoC2 As FileInfo
            For Each FilesDemarrage In My.Computer.FileSystem.GetFiles(Application.StartupPath)
                oInfoC2 = New FileInfo(FilesDemarrage)
                Taille2 = Taille2 + oInfoC2.Length
            Next

            ' Each folder is measured once here, and the same Long feeds both its percentage and
            ' its label further down, so a bar and its label always describe the same measurement.
            ' In this branch toatil holds only the StartupPath size, which is one part of the
            ' total and not the whole.
            Dim fichierpanneauinfo As Long = FolderSizeCalculator.GetFolderSize(repertoireavis)
            Dim fichierlecteur As Long = FolderSizeCalculator.GetFolderSize(film)
            Dim fichierseries As Long = FolderSizeCalculator.GetFolderSize(dossérie)
            Dim fihiermusique As Long = FolderSizeCalculator.GetFolderSize(dosplaylist)
            Dim toatil As Long = FolderSizeCalculator.GetFolderSize(Application.StartupPath)
            Dim fichierhistorique As Long = FolderSizeCalculator.GetFolderSize(discté)
            Dim espacebacup As Long = FolderSizeCalculator.GetFolderSize(repertoirebacup)
            ' Here the total is the backup size plus the StartupPath size plus the repertoireavis
            ' size. With 200, 500 and 300 the total is 1000.
            Dim total As Long = espacebacup + toatil + fichierpanneauinfo
            ' Only the four media sizes are taken off the repertoireavis size. With 1000 minus
            ' discté 100, playlist 200, series 300 and film 250, the result is 150.
            Dim restantspace As Long = fichierpanneauinfo - fichierhistorique - fihiermusique - fichierseries - fichierlecteur

            ' Each share is measured against the total above. With backup 200 and total 1000, the
            ' result is 20, which is shown as 20%.
            Dim result As Double = (espacebacup / total) * 100
            ' total includes fichierpanneauinfo itself, so result2 stays below 100 whenever the
            ' backup or StartupPath size is above zero. With 200, 500 and 300 it is 300 / 1000 ×
            ' 100 = 30. A total of 0 occurs only when all three of those folders are empty. It
            ' gives NaN for every zero size and an infinity for any other size.
            Dim result2 As Double = (fichierpanneauinfo / total) * 100
            Dim result4 As Double = (fichierlecteur / total) * 100
            Dim result5 As Double = (fichierseries / total) * 100
            Dim result7 As Double = (fihiermusique / total) * 100
            Dim result6 As Double = (fichierhistorique / total) * 100
            ' restantspace can be negative when the four media folders together are larger than
            ' repertoireavis. With 300 minus 100, 200, 300 and 250 it is -550, giving -55, which
            ' pourcentage then raises to the bar's Minimum.
            Dim result8 As Double = (restantspace / total) * 100


            ' Every bar in this branch goes through pourcentage. A share above the bar's Maximum
            ' shows as the Maximum, and a negative share shows as the Minimum. The text is read
            ' back from Value, so the percentage shown is the clamped number, not the raw share.
            CircularProgressBar1.Value = pourcentage(CircularProgressBar1, result)
            CircularProgressBar1.Text = CircularProgressBar1.Value & "%"

            CircularProgressBar3.Value = pourcentage(CircularProgressBar3, result2)
            CircularProgressBar3.Text = CircularProgressBar3.Value & "%"

            CircularProgressBar4.Value = pourcentage(CircularProgressBar4, result4)
            CircularProgressBar4.Text = CircularProgressBar4.Value & "%"

            CircularProgressBar5.Value = pourcentage(CircularProgressBar5, result5)
            CircularProgressBar5.Text = CircularProgressBar5.Value & "%"

            CircularProgressBar6.Value = pourcentage(CircularProgressBar6, result7)
            CircularProgressBar6.Text = CircularProgressBar6.Value & "%"

            CircularProgressBar7.Value = pourcentage(CircularProgressBar7, result6)
            CircularProgressBar7.Text = CircularProgressBar7.Value & "%"

            CircularProgressBar8.Value = pourcentage(CircularProgressBar8, result8)
            CircularProgressBar8.Text = CircularProgressBar8.Value & "%"

            Dim avisinform = func_RoundTaille(fichierpanneauinfo)
            Label39.Text = avisinform
            Dim filmlecteur = func_RoundTaille(fichierlecteur)
            Label44.Text = filmlecteur
            ' Here Label49 shows the three-folder total. In the vrportable branch it shows the
            ' StartupPath size alone, so the same label carries a different figure depending on
            ' vrportable.
            Dim totalespace = func_RoundTaille(total)
            Label49.Text = totalespace
            Dim espacemesbackup = func_RoundTaille(espacebacup)
            Label48.Text = espacemesbackup
            Dim seriesss = func_RoundTaille(fichierseries)
            Label45.Text = seriesss
            Dim historiquee = func_RoundTaille(fichierhistorique)
            Label47.Text = historiquee
            Dim playliste = func_RoundTaille(fihiermusique)
            Label46.Text = playliste
            ' The unclamped restantspace is what gets formatted, so Label57 can show a negative
            ' size while bar 8 shows its Minimum.
            Dim restantespace = func_RoundTaille(restantspace)
            Label57.Text = restantespace
        End If

        ' A first line of 1 disables Button40. Any other value removes TabPage12 from
        ' ChromeTabcontrol6 for as long as this form instance lives.
        Dim profil As String() = IO.File.ReadAllLines(dosprofils & "/" & nomprofils & "/default.txt")
        ' nomprofils names a subfolder of dosprofils that holds both default.txt and the photo
        ' read below. The first line is compared as a number, so non-numeric text throws here,
        ' before the photo is loaded.
        If profil(0) = 1 Then
            Button40.Enabled = False
        Else
            ChromeTabcontrol6.TabPages.Remove(TabPage12)
        End If
        Label42.Text = "Nom de votre profil: " + nomprofils
        ' Image.FromFile keeps photo.png open for as long as the image is held by the picture box,
        ' so the file cannot be replaced or deleted while the form shows it. A missing file
        ' throws.
        GunaCirclePictureBox1.Image = Image.FromFile(dosprofils & "/" & nomprofils & "/photo.png")

        ' The lines below do not restart Timer9, so it is off when the form first appears unless
        ' loadco or finiload start it.
        Timer9.Stop()

        LinkLabel3.Hide()
        ' checkreini is form-level state, and LinkLabel3 is a control. Load gives both a known
        ' starting point: the field at 0 and the link hidden.
        checkreini = 0

        ' The text must equal a ComboBox2 item exactly. A text that matches no item leaves the
        ' selection unchanged.
        ComboBox2.SelectedItem = "Tout le lecteur média"

        ' Both lists are cleared first so they hold only the current top-level file names.
        ' Subfolders are not listed.
        ListBox5.Items.Clear()
        ListBox6.Items.Clear()
        ' GetFiles returns full paths. FileInfo.Name keeps only the part after the last separator,
        ' so ListBox5 holds bare names and not the folder they came from. The order follows what
        ' the file system returns.
        Dim files2 As String() = IO.Directory.GetFiles(mesbacup)
        For Each file2 As String In files2
            Dim oinfo3 As New IO.FileInfo(file2)

            ListBox5.Items.Add(oinfo3.Name)
        Next

        ' Directory.GetFiles lists files only, so subfolders of dosentère never appear in
        ' ListBox6, whatever the variable names say. As with ListBox5, only the bare names are
        ' kept.
        Dim directoryfileserur As String() = Directory.GetFiles(dosentère)
        For Each foldersserveurr As String In directoryfileserur
            Dim foldersserr As New IO.FileInfo(foldersserveurr)


            ListBox6.Items.Add(foldersserr.Name)
        Next


        ' Button10 starts visible and Button23 hidden, whatever state the designer gave them.
        Button10.Show()
        Button23.Hide()





        ' This colour is set for every theme, and none of the theme branches below changes
        ' TabPage21.
        TabPage21.BackColor = Color.FromArgb(64, 64, 64)

        ' The theme file is read after ComboBox3 has been filled from dostheme. The custom branch
        ' relies on that order for its selection by name to find a matching item.
        Dim choixdethème As String() = File.ReadAllLines(théme)

        ' thémetemps keeps the raw first line of the theme file, not the name of the theme.
        thémetemps = choixdethème(0)

        ' 1 selects Clair and 2 selects Sombre with noir() applied. 3 reads the custom theme, and
        ' any other value applies nothing.
        If choixdethème(0) = 1 Then
            ' Selecting Clair runs no colour routine here, so apart from TabPage21 this theme
            ' keeps the designer colours.
            ComboBox3.SelectedItem = "Clair"
        ElseIf choixdethème(0) = 2 Then
            ComboBox3.SelectedItem = "Sombre"
            ' noir() runs after ComboBox3's selection has changed. If ComboBox3 has a
            ' selection-changed handler, that handler runs first, during the assignment.
            noir()
        ElseIf choixdethème(0) = 3 Then


            ' themeselect must exist and hold at least one line whenever the théme file says 3.
            ' Otherwise this read throws, and the rest of Load, including the network check, is
            ' skipped.
            Dim readmytime3 As String() = File.ReadAllLines(themeselect)
            ' The first line of themeselect names the custom theme. It is selected only if it
            ' equals one of the folder names added to ComboBox3 at the top of Load.
            ComboBox3.SelectedItem = readmytime3(0)


            ' thémetempsperso keeps the custom theme name as read from themeselect.
            thémetempsperso = readmytime3(0)

            ' Form1 here is the default instance, and its colours and colour fields are read as
            ' they stand. The custom theme must already be applied to Form1 before this form
            ' opens.
            GunaLabel30.ForeColor = Form1.ForeColor
            ComboBox20.BackColor = Form1.BackColor
            ComboBox20.ForeColor = Form1.ForeColor
            Button48.BackColor = Form1.BackColor
            Button48.ForeColor = Form1.ForeColor

            ' Color.FromArgb takes alpha, red, green and blue in that order and throws
            ' ArgumentException when any component is outside 0 to 255. All the Form1 colour
            ' fields used below must stay in that range.
            Label24.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label60.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label61.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label62.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label63.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label64.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' GunaLabel29 and GunaLabel13 got their text from the film and series settings
            ' earlier. Only their colour changes here, so that text stays as set above.
            GunaLabel29.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox17.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' ComboBox17 gets both colours here and is left out of the ComboBox lists further
            ' down. ComboBox19 is in neither place, so it keeps its designer colours under every
            ' theme.
            ComboBox17.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Button43 is coloured whether or not the parental-control check hid it. A hidden
            ' control keeps the colours it is given, so it already matches the theme if it is
            ' shown later.
            Button43.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button46.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button47.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button42.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button45.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)


            Button43.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button42.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button45.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button46.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button47.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label39.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label44.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label45.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label46.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label47.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label48.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label49.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label50.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label51.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label52.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label53.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label54.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label55.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label56.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label57.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label58.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button44.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button44.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' All eight bars get the theme fore colour. This includes CircularProgressBar2, which
            ' Load never gives a value or text.
            CircularProgressBar1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CircularProgressBar8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' GunaLabel28 is coloured even when vrportable hid it above.
            GunaLabel28.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox27.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button41.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button41.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button40.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button40.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button38.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button39.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button38.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button39.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button36.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button36.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button37.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button37.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button35.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button35.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button34.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button34.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' GunaCirclePictureBox1 already holds the profile photo loaded earlier. Only the
            ' colour behind it changes.
            GunaCirclePictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label42.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label42.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label43.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label43.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' A LinkLabel draws its link text with LinkColor and any other text with ForeColor, so
            ' both are set for the links. LinkLabel3 is hidden at this point but is coloured
            ' anyway.
            LinkLabel1.LinkColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            LinkLabel2.LinkColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            LinkLabel3.LinkColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)


            ' Every background below comes from the same four colorback fields. Changing any one
            ' of them in Form1 recolours all of these controls the next time this form loads.
            Panel21.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Panel1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Panel2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox16.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox17.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox18.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox19.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox20.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox21.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox22.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox24.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox25.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            CheckBox26.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Button1 to Button33 all take the background colour, including Button10 and Button23,
            ' whose visibility was fixed earlier in Load. Visibility has no effect on the colour a
            ' control keeps.
            Button1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button16.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button17.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button18.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button19.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button20.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button21.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button22.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button23.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button24.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button25.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button26.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button27.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button28.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button29.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button30.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button31.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button32.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Button33.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ChromeButton1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ChromeButton2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label16.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label17.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label18.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label19.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label20.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label21.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label22.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label23.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label25.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label26.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label27.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label28.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label29.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label30.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label31.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label32.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label33.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label34.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label35.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label36.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label37.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label38.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' Switches 1 to 15 get the background colour. GunaGoogleSwitch17 and
            ' GunaGoogleSwitch18, which the film and series files set above, are not in this list.
            GunaGoogleSwitch1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaGoogleSwitch15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ' GunaLabel13 is in neither this list nor the fore-colour list below. Its only theme
            ' setting is the fore colour given with GunaLabel29.
            GunaLabel1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel16.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel17.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel18.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel19.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel20.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel21.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel22.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel23.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel24.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel25.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel26.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            GunaLabel27.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' A picture box's BackColor shows wherever its image does not cover the box, so these
            ' settings are visible only around or through the images.
            PictureBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            PictureBox10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            LinkLabel1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            LinkLabel2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            LinkLabel3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' WinForms refuses a BackColor whose alpha is below 255 on controls that do not
            ' support a transparent background, such as TextBox, ListBox and ComboBox. It throws
            ' ArgumentException, so colorbackA has to be 255 for the custom theme to load.
            TextBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            TextBox12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' The range runs from ComboBox1 to ComboBox16 and then ComboBox18. ComboBox17 and
            ' ComboBox20 were handled at the top of the branch.
            ComboBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox7.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox8.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox9.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox10.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox11.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox12.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox13.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox14.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox15.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox16.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ComboBox18.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' ListBox5 and ListBox6 were filled earlier in Load. Colouring them does not touch
            ' their items.
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox2.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox3.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox4.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox5.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox6.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            Panel20.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            ' Label24 and the labels from Label39 on received this colour earlier in the branch.
            ' This run therefore covers Label1 to Label23 and Label25 to Label38, followed by
            ' Label40 and Label41.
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
            Label12.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label14.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label15.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label16.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label17.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label18.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label19.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label20.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label21.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label22.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label23.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label25.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label26.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label27.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label28.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label29.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label30.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label31.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label32.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label33.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label34.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label35.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label36.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label37.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label38.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label40.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Label41.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' Label40 and Label41 get their text after this branch, from the backup files. Setting
            ' that text does not change the colours given here.
            Label40.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            Label41.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)

            GunaLabel1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel10.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel11.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel12.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel14.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel15.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel16.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel17.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel18.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel19.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel20.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel21.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel22.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel23.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel24.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel25.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel26.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            GunaLabel27.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ' The fore colours of Button1 to Button33 match the range whose backgrounds were set
            ' above, so every button in that range ends with both theme colours.
            Button1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button10.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button11.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button12.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button14.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button15.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button16.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button17.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button18.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button19.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button20.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button21.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button22.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button23.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button24.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button25.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button26.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button27.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button28.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button29.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button30.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button31.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button32.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            Button33.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ListBox6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            LinkLabel1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            LinkLabel2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            LinkLabel3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' TextBox13 was coloured earlier with the Button34 to Button37 group, so this range
            ' stops at TextBox12.
            TextBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox10.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox11.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            TextBox12.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ComboBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox3.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox7.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox8.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox9.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox10.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox11.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox12.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox14.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox15.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox16.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            ComboBox18.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' CheckBox3, CheckBox7 to CheckBox12 and CheckBox23 are in neither the background nor
            ' the fore-colour list. CheckBox27 gets only a fore colour, set earlier with
            ' GunaLabel28.
            CheckBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox2.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            CheckBox4.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox5.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox6.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox13.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox14.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox15.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox16.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox17.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox18.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox19.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox20.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox21.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox22.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox24.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox25.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            CheckBox26.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            LinkLabel1.LinkColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
            LinkLabel2.LinkColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)

            ' Label65 is the last colour set. An exception from any FromArgb above leaves this
            ' label and every later control uncoloured, and skips the rest of Load, including the
            ' network check.
            Label65.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If

        Dim con As String() = IO.File.ReadAllLines(fichierconfigbackup)

        If con(0) = 1 Or 2 Then
            Button26.Visible = True
            Button31.Visible = True

        ElseIf con(0) = 0 Then
            Button26.Visible = False
            Button31.Hide()
        End If
        If con(0) = 1 Then
            Label37.Text = "Type: tous les jours"
            Button25.Text = "Modifier la sauvegarde"
            Button26.Show()
            Label38.Text = "Heurs: " & con(1) & "h" & con(2)
            Label37.Show()
            Label38.Show()
            Label40.Hide()
        ElseIf con(0) = 2 Then
            Button26.Show()
            Button25.Text = "Modifier la sauvegarde"
            Label37.Text = "Type: par moins"
            Label38.Text = "Heurs: " & con(1) & "h" & con(2)
            Label40.Text = "Le jours: " & con(3)
            Label37.Show()
            Label38.Show()
            Label40.Show()
        Else
            ' Any mode other than 1 or 2 hides both buttons and leaves the texts and visibility of
            ' Label37, Label38 and Label40 as they were.
            Button26.Visible = False
            Button31.Visible = False
        End If
        Dim dateback As String() = IO.File.ReadAllLines(lastedbackup)
        If dateback(0) = 1 Then
            Label41.Text = "Dernière sauvegarde: Le " & dateback(1) & "/" & dateback(2) & "/" & dateback(3) & " a " & dateback(4) & "h" & dateback(5)
            Label41.Show()
        Else
            Label41.Hide()
        End If
        ' Only files directly in marqueur are counted. Button24 appears only when there are at
        ' least two.
        Dim count As Integer = Directory.GetFiles(marqueur).Length
        If count < 2 Then
            Button24.Hide()
        Else
            Button24.Show()
        End If
        ' These items are appended without clearing. Starting from empty lists, both combos end
        ' with "Part default" at index 0 and "Parcourir" at index 1.
        ComboBox15.Items.Add("Part default")
        ComboBox15.Items.Add("Parcourir")
        ComboBox16.Items.Add("Part default")
        ComboBox16.Items.Add("Parcourir")

        ' Leftover co.zip and photo.png in compte, and every top-level file in cozip, are deleted
        ' on each open, so no file from an earlier run remains there. compte must end with a
        ' separator. Subfolders of cozip are kept, and a file still in use makes Delete throw.
        If IO.File.Exists(compte & "co.zip") Then
            IO.File.Delete(compte & "co.zip")
        End If
        ' Only the files that GetFiles listed at this moment are deleted. A file created in cozip
        ' while the loop runs is not touched.
        Dim files3 As String() = IO.Directory.GetFiles(cozip)
        For Each file3 As String In files3

            Dim oinfo3 As New IO.FileInfo(file3)


            IO.File.Delete(file3)
        Next
        If IO.File.Exists(compte & "photo.png") Then
            IO.File.Delete(compte & "photo.png")
        End If

        ' This adds 161 entries, 1900 to 2060 inclusive.
        For annee As Integer = 1900 To 2060
            ' The years are added as Integer objects, so ComboBox13.SelectedItem matches only an
            ' Integer. Assigning the string "2000" finds no item, because Integer.Equals with a
            ' String argument returns False.
            ComboBox13.Items.Add(annee)
        Next
        ' Everything inside this Try lands in the Catch below if it throws: the ping, the
        ' download, the numeric test of the reply, the read of comtpeco2 and any exception from
        ' loadco or finiload. Each of these failures therefore shows the "not connected" balloon
        ' and removes TabPage2 and TabPage20, even when the network is up.
        Try
            ' Ping returns False when the host does not answer, and that leads to the Else branch
            ' further down, which removes only TabPage2. It throws when no network or name
            ' resolution is available, and that leads to the Catch, which also removes TabPage20.
            If My.Computer.Network.Ping("www.google.com") Then

                Dim serveur As String
                ' Using disposes the WebClient when the block ends, even if DownloadString throws.
                ' The exception still travels on to the Catch.
                Using client As New WebClient()

                    ' DownloadString runs synchronously on the UI thread. The form does not finish
                    ' loading until the reply arrives or the request fails.
                    serveur = client.DownloadString("http://status.example/app/server%20temps.txt")
                End Using
                ' The reply is compared as a number, so "1" marks the server as unavailable. A
                ' reply that cannot be converted to a number throws, and the Catch then reports it
                ' as no internet connection.
                If serveur = 1 Then
                    ' Form1 here is the default instance, so the balloon appears on its tray icon
                    ' even though this form raises it. The title, text and icon must be set before
                    ' ShowBalloonTip, which shows whatever is set at that moment.
                    Form1.NotifyIcon1.BalloonTipTitle = "serveur"
                    Form1.NotifyIcon1.BalloonTipText = "le serveur de lecteur média est indisponnible !!!"
                    Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    ' ShowBalloonTip reads the icon when it is called. Setting it back to Info on
                    ' the next line leaves this balloon as a warning and makes later balloons from
                    ' Form1 default to Info.
                    Form1.NotifyIcon1.ShowBalloonTip(0)
                    Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    ' TabPage2 is removed before finiload runs, so finiload sees the tab control
                    ' without it. Removing a page that is not in the collection does nothing.
                    ChromeTabcontrol1.TabPages.Remove(TabPage2)
                    ' Every path through this Try and its Catch calls finiload once, except the
                    ' path that calls loadco, which calls loadco instead.
                    finiload()
                Else
                    ' A first line of 1 in comtpeco2 loads the account through loadco. Otherwise
                    ' the login fields are shown and Panel2 is hidden.
                    Dim in0mediaa As String() = IO.File.ReadAllLines(comtpeco2)
                    If in0mediaa(0) = 1 Then


                        ' On this path Load does not touch the visibility of the login controls
                        ' shown in the Else below. What appears is left to loadco and the
                        ' designer.
                        loadco()
                    Else
                        ' The two labels, the two text boxes and the two buttons are shown
                        ' together with Panel1, while Panel2 and PictureBox4 are hidden. All of
                        ' this happens before finiload runs.
                        Label17.Show()
                        Label18.Show()
                        TextBox7.Show()
                        TextBox8.Show()
                        Button12.Show()
                        Button11.Show()
                        Panel1.Show()
                        Panel2.Hide()
                        PictureBox4.Hide()
                        finiload()


                    End If
                End If

            Else


                ' A ping with no reply removes only TabPage2 and shows no balloon.
                ChromeTabcontrol1.TabPages.Remove(TabPage2)
                ' When the ping gets no reply, TabPage20 stays in the tab control. Only the Catch
                ' removes it.
                finiload()
            End If


        Catch ex As Exception
            ' This path also removes TabPage20 and warns through Form1's tray icon.
            Form1.NotifyIcon1.BalloonTipTitle = "internet"
            Form1.NotifyIcon1.BalloonTipText = "vous n'êtes pas connecter a internet"
            Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
            ' The timeout argument of 0 is passed as is. On current Windows versions the system
            ' decides how long a balloon stays, so the argument has no visible effect.
            Form1.NotifyIcon1.ShowBalloonTip(0)
            Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            ' Removing a page that is no longer in the collection does nothing, so this line works
            ' whether or not the Try already removed TabPage2 before the exception.
            ChromeTabcontrol1.TabPages.Remove(TabPage2)
            ChromeTabcontrol1.TabPages.Remove(TabPage20)


            ' If the exception came from finiload inside the Try, finiload runs a second time
            ' here. An exception thrown now is not caught and propagates out of Load.
            finiload()
        End Try

    End Sub
End Class
