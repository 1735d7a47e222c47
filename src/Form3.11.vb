Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Win32
Imports Guna.UI.WinForms

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

#Region "interrupteurs"
    'recherche des mises à jour au démarrage (settings1 ligne 3): l'installation automatique va avec
    Private Sub GunaGoogleSwitch1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch1.CheckedChanged
        ' mis follows the switch. The automatic-install switch and its labels are visible only
        ' while the update search is on. Hiding GunaGoogleSwitch15 does not change its Checked
        ' state, so Closing still writes that state to fichiermisauto.
        If GunaGoogleSwitch1.Checked = True Then
            mis = 1
            GunaLabel2.Text = "Activer"
            GunaLabel26.Show()
            GunaGoogleSwitch15.Show()
            GunaLabel27.Show()
        Else
            mis = 0
            GunaLabel2.Text = "Désactivée"
            GunaLabel26.Hide()
            GunaGoogleSwitch15.Hide()
            GunaLabel27.Hide()
        End If
    End Sub
    'démarrage avec Windows (settings1 ligne 4 et la clé Run, écrite à la fermeture)
    Private Sub GunaGoogleSwitch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch2.CheckedChanged
        ' Only démarage and the label change here. The Run registry value itself is written at
        ' closing from the switch's Checked state, not from démarage.
        If GunaGoogleSwitch2.Checked = True Then
            démarage = 1
            GunaLabel4.Text = "Activer"
        Else
            démarage = 0
            GunaLabel4.Text = "Désactivée"
        End If
    End Sub
    'confirmation avant de quitter (settings1 ligne 5)
    Private Sub GunaGoogleSwitch3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch3.CheckedChanged
        ' confirm mirrors the switch as 1 or 0; settings1 is written from the switch again at
        ' closing, through etat.
        If GunaGoogleSwitch3.Checked = True Then
            confirm = 1
            GunaLabel6.Text = "Activer"
        Else
            confirm = 0
            GunaLabel6.Text = "Désactivée"
        End If
    End Sub
    'liste des radios de Form1 (settings1 ligne 2)
    Private Sub GunaGoogleSwitch4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch4.CheckedChanged
        ' radiov mirrors the switch as 1 or 0; the file line comes from etat(GunaGoogleSwitch4) at
        ' closing.
        If GunaGoogleSwitch4.Checked = True Then
            radiov = 1
            GunaLabel8.Text = "Activer"
        Else
            radiov = 0
            GunaLabel8.Text = "Désactivée"
        End If
    End Sub
    'notifications (notification)
    Private Sub GunaGoogleSwitch5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch5.CheckedChanged
        ' notif is set here for immediate use, and it is computed again from the switch at closing
        ' before being written, so the field and the file agree.
        If GunaGoogleSwitch5.Checked = True Then
            notif = 1
            GunaLabel10.Text = "Activer"
        Else
            notif = 0
            GunaLabel10.Text = "Désactivée"
        End If
    End Sub
    'synchronisation de l'historique du compte (setting.txt du serveur ligne 2: 1 activer, 2 désactivée)
    Private Sub GunaGoogleSwitch6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch6.CheckedChanged
        ' This handler sets chh to 2, not 0, when the switch is off. Closing uploads setting.txt
        ' only when chh is non-zero, so while chh is still 0 no upload happens.
        If GunaGoogleSwitch6.Checked = True Then
            chh = 1
            Label29.Text = "Activer"
        Else
            chh = 2
            Label29.Text = "Désactivée"
        End If
    End Sub
    ''' <summary>
    ''' Only Label31 follows this switch; the closing code writes no line for it.
    ''' </summary>
    Private Sub GunaGoogleSwitch7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch7.CheckedChanged
        If GunaGoogleSwitch7.Checked = True Then
            Label31.Text = "Activer"
        Else
            Label31.Text = "Désactivée"
        End If
    End Sub
    'marqueur automatique (settings1 ligne 6), son temps dans ComboBox14
    Private Sub GunaGoogleSwitch8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch8.CheckedChanged
        ' When the marker is off, ComboBox14 is disabled but marquerautotemps keeps its last
        ' value, and Closing still writes that value as the last line of settings1.
        If GunaGoogleSwitch8.Checked = True Then
            marquerauto = 1
            ComboBox14.Enabled = True
        Else
            marquerauto = 0
            ComboBox14.Enabled = False
        End If
    End Sub
    'installation automatique des mises à jour (fichiermisauto)
    Private Sub GunaGoogleSwitch15_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch15.CheckedChanged
        ' misauto mirrors the switch, and Closing recomputes it with etat before writing
        ' fichiermisauto.
        If GunaGoogleSwitch15.Checked = True Then
            misauto = 1
            GunaLabel26.Text = "Activer"
        Else
            misauto = 0
            GunaLabel26.Text = "Désactivée"
        End If
    End Sub
    ''' <summary>
    ''' Only Label61 follows this switch here.
    ''' </summary>
    Private Sub GunaGoogleSwitch16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch16.CheckedChanged
        If GunaGoogleSwitch16.Checked = True Then
            Label61.Text = "Activer"
        Else
            Label61.Text = "Désactivée"
        End If
    End Sub
    'séries (Form1.settingseries ligne 2)
    Private Sub GunaGoogleSwitch17_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch17.CheckedChanged
        If GunaGoogleSwitch17.Checked = True Then
            GunaLabel13.Text = "Activer"
        Else
            GunaLabel13.Text = "Désactivée"
        End If
    End Sub
    'films (Form1.settingfilm)
    Private Sub GunaGoogleSwitch18_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch18.CheckedChanged
        ' The switch state is written alone to Form1.settingfilm at closing.
        If GunaGoogleSwitch18.Checked = True Then
            GunaLabel29.Text = "Activer"
        Else
            GunaLabel29.Text = "Désactivée"
        End If
    End Sub
    ''' <summary>
    ''' Only Label65 follows this switch here.
    ''' </summary>
    Private Sub GunaGoogleSwitch19_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch19.CheckedChanged
        If GunaGoogleSwitch19.Checked = True Then
            Label65.Text = "Activer"
        Else
            Label65.Text = "Désactivée"
        End If
    End Sub
#End Region

#Region "volumes et listes"
    'volume du mini lecteur (settings2 ligne 1)
    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged
        ' Unchecking blanks and disables ComboBox7, and Closing then writes 0 to settings2 instead
        ' of Val(" "). Checking it again selects "50" and does not restore the earlier choice.
        If CheckBox15.Checked = False Then
            ComboBox7.Text = " "
            ComboBox7.Enabled = False
        Else
            ComboBox7.Enabled = True
            ComboBox7.SelectedItem = "50"
        End If
    End Sub
    'volume de la playlist (settings3 ligne 1)
    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox19.CheckedChanged
        ' Same behaviour for the playlist volume: unchecked means 0 in settings3, and re-checking
        ' starts again from "50".
        If CheckBox19.Checked = False Then
            ComboBox8.Text = " "
            ComboBox8.Enabled = False
        Else
            ComboBox8.Enabled = True
            ComboBox8.SelectedItem = "50"
        End If
    End Sub

    'temps du marqueur automatique en minutes (settings1 ligne 7)
    Private Sub ComboBox14_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedValueChanged
        ' Matching is on the exact item text, including the trailing space in "1 heurs ". Any
        ' other text leaves marquerautotemps unchanged. Examples: "15 minute" gives 15, and "1
        ' heurs " gives 60.
        If ComboBox14.SelectedItem = "1 minute" Then
            marquerautotemps = 1
        ElseIf ComboBox14.SelectedItem = "3 minute" Then
            marquerautotemps = 3
        ElseIf ComboBox14.SelectedItem = "5 minute" Then
            marquerautotemps = 5
        ElseIf ComboBox14.SelectedItem = "10 minute" Then
            marquerautotemps = 10
        ElseIf ComboBox14.SelectedItem = "15 minute" Then
            marquerautotemps = 15
        ElseIf ComboBox14.SelectedItem = "20 minute" Then
            marquerautotemps = 20
        ElseIf ComboBox14.SelectedItem = "25 minute" Then
            marquerautotemps = 25
        ElseIf ComboBox14.SelectedItem = "30 minute" Then
            marquerautotemps = 30
        ElseIf ComboBox14.SelectedItem = "35 minute" Then
            marquerautotemps = 35
        ElseIf ComboBox14.SelectedItem = "40 minute" Then
            marquerautotemps = 40
        ElseIf ComboBox14.SelectedItem = "45 minute" Then
            marquerautotemps = 45
        ElseIf ComboBox14.SelectedItem = "50 minute" Then
            marquerautotemps = 50
        ElseIf ComboBox14.SelectedItem = "55 minute" Then
            marquerautotemps = 55
        ElseIf ComboBox14.SelectedItem = "1 heurs " Then
            marquerautotemps = 60
        End If
    End Sub

    'exportation: tout le lecteur ou les parties cochées
    Private Sub ComboBox2_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedValueChanged
        ' Only Enabled changes, for all 13 boxes; their Checked states are kept, so switching back
        ' to another choice restores the previous ticks.
        If ComboBox2.SelectedItem = "Tout le lecteur média" Then
            CheckBox2.Enabled = False
            CheckBox4.Enabled = False
            CheckBox5.Enabled = False
            CheckBox6.Enabled = False
            CheckBox14.Enabled = False
            CheckBox16.Enabled = False
            CheckBox17.Enabled = False
            CheckBox18.Enabled = False
            CheckBox20.Enabled = False
            CheckBox21.Enabled = False
            CheckBox22.Enabled = False
            CheckBox25.Enabled = False
            CheckBox26.Enabled = False
        Else
            CheckBox2.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
            CheckBox6.Enabled = True
            CheckBox14.Enabled = True
            CheckBox16.Enabled = True
            CheckBox17.Enabled = True
            CheckBox18.Enabled = True
            CheckBox20.Enabled = True
            CheckBox21.Enabled = True
            CheckBox22.Enabled = True
            CheckBox25.Enabled = True
            CheckBox26.Enabled = True
        End If
    End Sub
#End Region

#Region "favoris"
    ''' <summary>
    ''' Enables the favourite actions once an item is selected. ListBox1.ContextMenuStrip must be
    ''' assigned, otherwise the last line throws NullReferenceException.
    ''' </summary>
    Private Sub ListBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedValueChanged
        'la liste vidée après une suppression ne sélectionne rien: tout reste désactivé
        If ListBox1.SelectedIndex = -1 Then
            Exit Sub
        End If
        Button5.Enabled = True
        Button1.Enabled = True
        Button1.Show()
        ListBox1.ContextMenuStrip.Enabled = True
    End Sub

    ''' <summary>
    ''' Cancels the menu when nothing is selected, so its entries never run without a favourite.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        If ListBox1.SelectedIndex = -1 Then
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "radio"
    'teste le flux dans le lecteur de l'onglet, comme Form85
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            ' Ping returns False on a timeout, but it throws when the host cannot be reached or
            ' resolved at all; both cases end in the same offline message.
            If My.Computer.Network.Ping("www.Google.com") Then
                testeradio()
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information, "Hors connexion")
        End Try
    End Sub
    ''' <summary>
    ''' The button works as a toggle. A player that is stopped, undefined or ready starts the test;
    ''' any other state, such as playing, buffering or paused, stops it.
    ''' </summary>
    Sub testeradio()
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsUndefined Or AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsReady Then
            If TextBox2.Text = "" Then
                MsgBox("Merci enter une URL ou un flux", MsgBoxStyle.Exclamation)
            Else
                Try
                    ' Setting URL starts playback when the control's autoStart is on, which is its
                    ' default; stream errors usually arrive later through MediaError rather than
                    ' as an exception here.
                    AxWindowsMediaPlayer1.URL = TextBox2.Text
                    Button7.Text = "Arrêter le teste de la radio"
                    Timer1.Start()
                    Label6.Show()
                    Label7.Show()
                Catch ex As Exception
                    MsgBox("Merci entrer une URL ou un flux valide", MsgBoxStyle.Exclamation)
                End Try
            End If
        Else
            Button7.Text = "Tester la radio"
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            Timer1.Stop()
            Label6.Hide()
            Label7.Hide()
        End If
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Refreshes the player's status text and its position as a string such as "01:23" on every
        ' tick while the test runs.
        Label6.Text = AxWindowsMediaPlayer1.status
        Label7.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
    End Sub
    Private Sub AxWindowsMediaPlayer1_MediaError(sender As Object, e As AxWMPLib._WMPOCXEvents_MediaErrorEvent) Handles AxWindowsMediaPlayer1.MediaError
        ' Puts the tab back in the same idle state as the stop branch of testeradio, so the next
        ' click on Button7 starts a new test.
        MsgBox("L’URL / le flux n'est pas valide ou expirés", MsgBoxStyle.Information)
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Timer1.Stop()
        Label6.Hide()
        Label7.Hide()
        Button7.Text = "Tester la radio"
    End Sub

    'ajoute la radio: radio & nom & "\flux.txt" garde l'URL en ligne 1
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim nomradio As String = radio & TextBox1.Text
        If TextBox1.Text = "" Then
            MsgBox("Merci d'entrer un nom", MsgBoxStyle.Exclamation)
        ElseIf TextBox2.Text = "" Then
            MsgBox("Merci enter une URL ou un flux", MsgBoxStyle.Exclamation)
        ElseIf Directory.Exists(nomradio) Then
            MsgBox("La radio: " & TextBox1.Text & " est déjà créer", MsgBoxStyle.Exclamation)
        ElseIf TextBox1.Text.Contains("/") = True Or TextBox1.Text.Contains("\") = True Or TextBox1.Text.Contains(":") = True Or TextBox1.Text.Contains("*") = True Or TextBox1.Text.Contains("?") = True Or TextBox1.Text.Contains(Chr(34)) = True Or TextBox1.Text.Contains("<") = True Or TextBox1.Text.Contains(">") = True Or TextBox1.Text.Contains("|") = True Then
            MsgBox("Les caractères /\ : * <> | " & Chr(34) & Chr(34) & " et ? sont interdit", MsgBoxStyle.Exclamation)
        Else
            Directory.CreateDirectory(nomradio)
            Dim sw As New StreamWriter(nomradio & "\flux.txt")
            sw.WriteLine(TextBox2.Text)
            sw.Close()
            ' Adding to both combo boxes keeps the play list and the edit list in step with the
            ' folders on disk.
            ComboBox5.Items.Add(TextBox1.Text)
            ComboBox6.Items.Add(TextBox1.Text)
            MsgBox("La radio: " & TextBox1.Text & " a bien été ajouter", MsgBoxStyle.Information)
            TextBox1.Clear()
            TextBox2.Clear()
        End If
    End Sub

    'la radio à modifier: son nom, son flux et les boutons modifier / supprimer
    Private Sub ComboBox6_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedValueChanged
        ' Guards the case where no item is selected, for example right after Button10 removes the
        ' selected radio.
        If ComboBox6.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' flux.txt must have at least one line, as Button8 writes it; otherwise lines(0) throws
        ' IndexOutOfRangeException.
        Dim lines() As String = File.ReadAllLines(radio & ComboBox6.SelectedItem & "\flux.txt")
        Label10.Text = "Radio: " & ComboBox6.SelectedItem
        Label11.Text = "URL / Flux: " & lines(0)
        Label10.Show()
        Label11.Show()
        Button9.Show()
        Button10.Show()
    End Sub
    'Form85 modifie le flux de Form3.ComboBox6 et écrit Label11
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Opens Form85 as a modal dialog, so this form waits until the stream edit is finished.
        Form85.ShowDialog()
    End Sub
    ''' <summary>
    ''' Clicking the URL label opens the same editor as Button9.
    ''' </summary>
    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        Form85.ShowDialog()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment supprimer la radio: " & ComboBox6.SelectedItem, MsgBoxStyle.YesNo)
        If g = vbYes Then
            ' The name is saved before the removals, because removing the item from ComboBox6
            ' changes its SelectedItem. Directory.Delete with True also removes flux.txt along
            ' with the folder.
            Dim nom As String = ComboBox6.SelectedItem
            Directory.Delete(radio & nom, True)
            ComboBox5.Items.Remove(nom)
            ComboBox6.Items.Remove(nom)
            Label10.Hide()
            Label11.Hide()
            Button9.Hide()
            Button10.Hide()
            MsgBox("La radio: " & nom & " a bien été supprimer", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "marqueurs, mises à jour, arrêt automatique"
    'supprime le marqueur choisi (marqueur & nom & ".txt")
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        If ComboBox9.SelectedIndex = -1 Then
            MsgBox("Merci de sélectionnez un marqueur", MsgBoxStyle.Exclamation)
        Else
            ' File.Delete raises no error when the file is already gone. Button24 is hidden once
            ' fewer than 2 files remain: for example, 3 files become 2 and the button stays, then
            ' 1 and it hides.
            Dim nom As String = ComboBox9.Text
            File.Delete(marqueur & nom & ".txt")
            ComboBox9.Items.Remove(nom)
            MsgBox("Le marqueur: " & nom & " a bien été supprimer", MsgBoxStyle.Information)
            If Directory.GetFiles(marqueur).Length < 2 Then
                Button24.Hide()
            End If
            If ComboBox9.Items.Count = 0 Then
                Button2.Hide()
            End If
        End If
    End Sub

    'rechercher une mise à jour maintenant, comme l'élément Mise à jour de Form1
    Private Sub ChromeButton1_Click(sender As Object, e As EventArgs) Handles ChromeButton1.Click
        ' PerformClick runs Form1's own menu item handler, so this button and the menu share one
        ' update check.
        Form1.MisAJoursToolStripMenuItem.PerformClick()
    End Sub

    'réinitialiser les paramètres (Button2_Click): settings1 et la clé Run ne sont pas réécrits à la fermeture
    Private Sub ChromeButton2_Click(sender As Object, e As EventArgs) Handles ChromeButton2.Click
        ' checkreini is set before the call so that the closing code skips settings1 and the Run
        ' key.
        checkreini = 1
        Button2_Click(sender, e)
    End Sub

    'arrêt automatique en heures (autostop.txt, 0 = désactivée), pris en compte tout de suite par Form1
    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        If ComboBox20.SelectedIndex = -1 Then
            MsgBox("Merci de choisir une durée", MsgBoxStyle.Exclamation)
        Else
            Dim ast As New StreamWriter(dosparamètres & "/autostop.txt")
            ast.WriteLine(ComboBox20.SelectedIndex)
            ast.Close()
            ' Index 0 gives -1, which is the disabled value. Any other index n gives n × 60; for
            ' example, index 2 gives 120.
            If ComboBox20.SelectedIndex = 0 Then
                Form1.min = -1
            Else
                Form1.min = ComboBox20.SelectedIndex * 60
            End If
            ' minmax receives the same starting value, and Timer6 is restarted, so Form1 applies
            ' the new duration without waiting for the next start.
            Form1.minmax = Form1.min
            Form1.Timer6.Start()
            MsgBox("L'arrêt automatique a bien été enregistrer", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "fermeture"
    Function etat(ByVal interrupteur As GunaGoogleSwitch) As Integer
        ' Converts a switch to 1 or 0, so every switch line in the settings files holds one of
        ' those two values.
        If interrupteur.Checked = True Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Écrit chaque fichier que Load et finiload lisent, dans l'ordre de leurs lignes.
    ''' </summary>
    Private Sub Form3_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' While an export is running (dl = 1), closing is cancelled before any file is written, so
        ' no setting is half saved.
        If dl = 1 Then
            e.Cancel = True
            MsgBox("Une exportation est en cours merci de patienter...", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'le teste de la radio s'arrête avec la fenêtre
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' Stops the radio test with the window; otherwise Timer1 would keep writing to labels of a
        ' closed form.
        Timer1.Stop()
        Label6.Hide()
        Label7.Hide()
        Button7.Text = "Tester la radio"

        'settings1: volume, liste des radios, mises à jour, démarrage avec Windows, confirmation, marqueur automatique et son temps
        If checkreini = 0 Then
            If CheckBox1.Checked = True Then
                ' Val reads the leading number of the text: "75" gives 75, and a blank or
                ' non-numeric text gives 0.
                volume = Val(ComboBox1.Text)
            Else
                volume = 0
            End If
            ' Example with CheckBox1 on, ComboBox1 at "75", switches 4 on, 1 off, 2 on, 3 off, 8
            ' on and a time of 15: the lines are 75, 1, 0, 1, 0, 1, 15.
            Dim sw1 As New StreamWriter(settings1)
            sw1.WriteLine(volume)
            sw1.WriteLine(etat(GunaGoogleSwitch4))
            sw1.WriteLine(etat(GunaGoogleSwitch1))
            sw1.WriteLine(etat(GunaGoogleSwitch2))
            sw1.WriteLine(etat(GunaGoogleSwitch3))
            sw1.WriteLine(etat(GunaGoogleSwitch8))
            sw1.WriteLine(marquerautotemps)
            sw1.Close()

            ' CreateSubKey opens the current user's Run key for writing, creating it if needed.
            ' DeleteValue with False raises no error when the value is absent.
            Dim registryKey1 As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            If GunaGoogleSwitch2.Checked = True Then
                registryKey1.SetValue(Application.ProductName, Application.ExecutablePath)
            Else
                registryKey1.DeleteValue(Application.ProductName, False)
            End If
            registryKey1.Close()
        End If

        'settings2: mini lecteur
        If CheckBox15.Checked = True Then
            minivolume = Val(ComboBox7.Text)
        Else
            minivolume = 0
        End If
        ' settings2 has three lines: the mini player volume, then switches 9 and 10 as 1 or 0.
        Dim sw2 As New StreamWriter(settings2)
        sw2.WriteLine(minivolume)
        sw2.WriteLine(etat(GunaGoogleSwitch9))
        sw2.WriteLine(etat(GunaGoogleSwitch10))
        sw2.Close()

        'settings3: playlist
        If CheckBox19.Checked = True Then
            playlistvolume = Val(ComboBox8.Text)
        Else
            playlistvolume = 0
        End If
        ' settings3 has four lines: the playlist volume, then switches 12, 13 and 14.
        Dim sw3 As New StreamWriter(settings3)
        sw3.WriteLine(playlistvolume)
        sw3.WriteLine(etat(GunaGoogleSwitch12))
        sw3.WriteLine(etat(GunaGoogleSwitch13))
        sw3.WriteLine(etat(GunaGoogleSwitch14))
        sw3.Close()

        'settings4 (0 rien, 1 effet sonore) et settings5 (1 fermer, 2 verrouiller, 3 arrêter, 4 veille prolongée)
        Dim fin4 As Integer = 0
        Dim fin5 As Integer = 0
        ' The two codes exclude each other. "Effet sonore" gives settings4 = 1 and settings5 = 0,
        ' a session action gives settings4 = 0, and an unknown choice gives 0 in both. Example:
        ' "Arrêter l'ordinateur" gives 0 and 3.
        If ComboBox4.SelectedItem = "Effet sonore" Then
            fin4 = 1
        ElseIf ComboBox4.SelectedItem = "Fermer la session" Then
            fin5 = 1
        ElseIf ComboBox4.SelectedItem = "Verrouiller la session" Then
            fin5 = 2
        ElseIf ComboBox4.SelectedItem = "Arrêter l'ordinateur" Then
            fin5 = 3
        ElseIf ComboBox4.SelectedItem = "Mettre en veille prolonger" Then
            fin5 = 4
        End If
        Dim sw4 As New StreamWriter(settings4)
        sw4.WriteLine(fin4)
        sw4.Close()
        Dim sw5 As New StreamWriter(settings5)
        sw5.WriteLine(fin5)
        sw5.Close()

        'fin programme/pc
        Dim swf As New StreamWriter(setting)
        ' The setting file holds a single line, 1 when CheckBox13 is ticked and 0 otherwise.
        If CheckBox13.Checked = True Then
            swf.WriteLine(1)
        Else
            swf.WriteLine(0)
        End If
        swf.Close()

        ' notif is read from the switch again here, so the file reflects the switch even if its
        ' handler never ran.
        notif = etat(GunaGoogleSwitch5)
        Dim swn As New StreamWriter(notification)
        swn.WriteLine(notif)
        swn.Close()

        'thème: 1 clair, 2 sombre, 3 le thème perso nommé dans themeselect
        If ComboBox3.SelectedItem = "Clair" Then
            ' Any selected item other than Clair or Sombre counts as a custom theme (3). With
            ' nothing selected, the previous value thémetemps is kept.
            théme2 = 1
        ElseIf ComboBox3.SelectedItem = "Sombre" Then
            théme2 = 2
        ElseIf ComboBox3.SelectedIndex <> -1 Then
            théme2 = 3
        Else
            théme2 = thémetemps
        End If
        Dim swt As New StreamWriter(théme)
        swt.WriteLine(théme2)
        swt.Close()
        If théme2 = 3 Then
            ' themeselect is rewritten only for a custom theme. Choosing Clair or Sombre leaves
            ' the earlier custom name in the file.
            Dim sws As New StreamWriter(themeselect)
            sws.WriteLine(ComboBox3.SelectedItem)
            sws.Close()
        End If

        ' The old colour is read before the file is overwritten, so the comparison at the end can
        ' detect a change. The file must have at least one line for anciennecouleur(0).
        Dim anciennecouleur As String() = File.ReadAllLines(variable.couleur)
        Dim swc As New StreamWriter(variable.couleur)
        swc.WriteLine(couleurtemps)
        swc.Close()

        Dim swm As New StreamWriter(marqueurtemp)
        swm.WriteLine(marqueurtempsa)
        swm.Close()

        kara = etat(GunaGoogleSwitch11)
        Dim swk As New StreamWriter(musiquepar)
        swk.WriteLine(kara)
        swk.Close()

        misauto = etat(GunaGoogleSwitch15)
        Dim swa As New StreamWriter(fichiermisauto)
        swa.WriteLine(misauto)
        swa.Close()

        Dim swd As New StreamWriter(fichiermisajourdev)
        ' Only the exact item "Bêta" gives 1; any other item, or no selection, gives 0.
        If ComboBox19.SelectedItem = "Bêta" Then
            swd.WriteLine(1)
        Else
            swd.WriteLine(0)
        End If
        swd.Close()

        'image de la musique: 1, nom, chemin; une image déjà enregistrée et non changée reste telle quelle
        If ComboBox15.SelectedItem = "Part default" Then
            ' "Part default" writes three zeros. A new image is written only when ComboBox15 shows
            ' the SafeFileName of the file picked in OpenFileDialog2. In every other case
            ' imgmusique is not rewritten.
            Dim swi As New StreamWriter(imgmusique)
            swi.WriteLine(0)
            swi.WriteLine(0)
            swi.WriteLine(0)
            swi.Close()
        ElseIf OpenFileDialog2.FileName <> "" And ComboBox15.SelectedItem = OpenFileDialog2.SafeFileName Then
            Dim swi As New StreamWriter(imgmusique)
            swi.WriteLine(1)
            swi.WriteLine(OpenFileDialog2.SafeFileName)
            swi.WriteLine(OpenFileDialog2.FileName)
            swi.Close()
        End If

        'effet: 1, nom, chemin (finiload remet le chemin dans OpenFileDialog3)
        If ComboBox16.SelectedItem = "Part default" Then
            ' Unlike the image case, any selected item except "Parcourir" is accepted as long as
            ' OpenFileDialog3 holds a path.
            Dim swe As New StreamWriter(ettt)
            swe.WriteLine(0)
            swe.WriteLine(0)
            swe.WriteLine(0)
            swe.Close()
        ElseIf OpenFileDialog3.FileName <> "" And ComboBox16.SelectedIndex <> -1 And ComboBox16.SelectedItem <> "Parcourir" Then
            Dim swe As New StreamWriter(ettt)
            swe.WriteLine(1)
            swe.WriteLine(ComboBox16.SelectedItem)
            swe.WriteLine(OpenFileDialog3.FileName)
            swe.Close()
        End If

        'séries: fin du téléchargement (0 à 5, comme Load) puis l'interrupteur
        Dim finserie As Integer = 0
        ' These codes differ from settings5 for the same texts. Example: "Arrêter l'ordinateur"
        ' gives 3 in settings5 but 5 here, and "Fermer la session" gives 1 there but 3 here.
        If ComboBox17.SelectedItem = "Effet sonore" Then
            finserie = 1
        ElseIf ComboBox17.SelectedItem = "Verrouiller la session" Then
            finserie = 2
        ElseIf ComboBox17.SelectedItem = "Fermer la session" Then
            finserie = 3
        ElseIf ComboBox17.SelectedItem = "Mettre en veille prolonger" Then
            finserie = 4
        ElseIf ComboBox17.SelectedItem = "Arrêter l'ordinateur" Then
            finserie = 5
        End If
        Dim swse As New StreamWriter(Form1.settingseries)
        swse.WriteLine(finserie)
        swse.WriteLine(etat(GunaGoogleSwitch17))
        swse.Close()

        Dim swfi As New StreamWriter(Form1.settingfilm)
        swfi.WriteLine(etat(GunaGoogleSwitch18))
        swfi.Close()

        If ComboBox20.SelectedIndex <> -1 Then
            ' autostop.txt is written only when something is selected. Unlike Button48, Form1.min
            ' and Timer6 are not touched here.
            Dim ast As New StreamWriter(dosparamètres & "/autostop.txt")
            ast.WriteLine(ComboBox20.SelectedIndex)
            ast.Close()
        End If

        'synchronisation de l'historique: setting.txt du compte connecté (load7 le lit)
        If chh <> 0 Then
            Try
                Dim swh As New StreamWriter(compte & "setting.txt")
                swh.WriteLine(0)
                swh.WriteLine(chh)
                swh.Close()
                My.Computer.Network.UploadFile(compte & "setting.txt", ipserver & "/utilisateur/" & Label21.Text & "/setting.txt")
                File.Delete(compte & "setting.txt")
            Catch ex As Exception
                MsgBox("La synchronisation de l'historique n'a pas pu être enregistrer", MsgBoxStyle.Exclamation)
            End Try
        End If

        'nouveau nom du profil (Button34)
        If profilnomtemps <> "" Then
            ' Image.FromFile keeps photo.png locked until the image is disposed, so disposing it
            ' first lets Directory.Move rename the folder. Clearing profilnomtemps prevents a
            ' second rename at the next close.
            GunaCirclePictureBox1.Image.Dispose()
            Directory.Move(dosprofils & nomprofils, dosprofils & profilnomtemps)
            nomprofils = profilnomtemps
            profilnomtemps = ""
            Label42.Text = "Nom de votre profil: " + nomprofils
            GunaCirclePictureBox1.Image = Image.FromFile(dosprofils & "/" & nomprofils & "/photo.png")
        End If

        'un nouveau thème ou une nouvelle couleur demande de redémarrer le lecteur
        If théme2 <> thémetemps Or (théme2 = 3 And ComboBox3.SelectedItem <> thémetempsperso) Or anciennecouleur(0) <> couleurtemps Then
            Form152.ShowDialog()
        End If
    End Sub
#End Region

End Class
