' Runs part of the settings and account form: it loads one per-user option from the server,
' watches for a remote disconnect and handles a few pickers, toggles and colour themes. Server
' paths are built as ipserver & "/utilisateur/" & Label21.Text, so Label21 must hold the account
' name before any network call runs. A co.zip file in that server folder acts as a disconnect
' signal: Timer58 uploads it from the compte folder, and Timer5 downloads the same path and calls
' deco7 once it is non-empty. The network handlers catch every exception and restart their own
' timer, so a failed attempt is repeated on a later tick. Each toggle and colour handler only
' writes flag fields and control properties, which other code reads.
Imports GoogleCast
Imports System.IO
Imports System.IO.Compression
Imports System.Net.Mail
Imports Microsoft.Web.WebView2.WinForms
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Downloads setting.txt for the current account into the cozip folder and applies its second
    ''' line to switch 6. The local copy is deleted on both branches before the controls change.
    ''' load8 is called only once this succeeds. Example: a file with the lines "x" and "1" gives
    ''' chh = 1, the label "Activer" and a checked switch. Any other number gives chh = 2 and an
    ''' unchecked switch.
    ''' </summary>
    Public Sub load7()
        Try
            My.Computer.Network.DownloadFile(ipserver & "/utilisateur/" & Label21.Text & "/setting.txt", cozip & "setting.txt")
            ' A file with fewer than two lines makes sr(1) throw IndexOutOfRangeException, which
            ' lands in the Catch below.
            Dim sr() As String = System.IO.File.ReadAllLines(cozip & "setting.txt")
            ' The line text is converted to a number for this comparison, so text that is not
            ' numeric throws and also ends in the Catch instead of choosing the Else branch.
            If sr(1) = 1 Then
                File.Delete(cozip & "setting.txt")
                Label29.Text = "Activer"
                ' chh uses 1 for on and 2 for off, not 0, unlike the toggle flags further down.
                chh = 1
                GunaGoogleSwitch6.Checked = True
            Else
                File.Delete(cozip & "setting.txt")
                Label29.Text = "Désactivée"
                chh = 2
                GunaGoogleSwitch6.Checked = False
            End If
            ' Because load8 sits inside the Try, an exception thrown there also starts Timer57.
            load8()
        Catch ex As Exception
            ' A failed download, a short file, a non-numeric value or an error in load8 all lead
            ' here; no message is shown to the user.
            Timer57.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the local co.zip and tells the user, by tray balloon and message box, that the
    ''' account in Label21 is disconnected. Unlike Timer58 it uploads nothing first.
    ''' </summary>
    Public Sub decofini()


        System.IO.File.Delete(compte & "co.zip")
        Form1.NotifyIcon1.BalloonTipTitle = "Déconnection"
        Form1.NotifyIcon1.BalloonTipText = "Vous être bien déconnecter du compte: " & Label21.Text
        ' A timeout of 0 leaves the balloon's display time to the system.
        Form1.NotifyIcon1.ShowBalloonTip(0)
        MsgBox("Vous être bien déconnecter du compte: " & Label21.Text, MsgBoxStyle.Information)

    End Sub
    ''' <summary>
    ''' Uploads the local co.zip to the account's server folder, where Timer5 polls for it. It then
    ''' deletes the local copy and shows the disconnect notice.
    ''' </summary>
    Private Sub Timer58_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer58.Tick
        ' The timer is stopped first so that a slow upload is not started again by the next tick
        ' while still running.
        Timer58.Stop()
        Try
            My.Computer.Network.UploadFile(compte & "co.zip", ipserver & "/utilisateur/" & Label21.Text & "/co.zip")
            System.IO.File.Delete(compte & "co.zip")
            Form1.NotifyIcon1.BalloonTipTitle = "Déconnection"
            Form1.NotifyIcon1.BalloonTipText = "Vous être bien déconnecter du compte: " & Label21.Text
            Form1.NotifyIcon1.ShowBalloonTip(0)
            MsgBox("Vous être bien déconnecter du compte: " & Label21.Text, MsgBoxStyle.Information)


        Catch ex As Exception
            ' If the upload throws, for example because the server cannot be reached or the local
            ' file is absent, the whole upload is tried again on the next tick. The delete and the
            ' notices run only after a successful upload.
            Timer58.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Thin entry point used by Timer5 when the server signals a disconnect; all the work is in
    ''' deco.
    ''' </summary>
    Public Sub deco7()

        Call deco()

    End Sub
    ''' <summary>
    ''' Picking "Parcourir" opens a file dialog. The chosen file's name is added as a new item and
    ''' selected, and the image is shown in PictureBox6. Selecting the new item raises this event
    ''' again, but that item is neither "Parcourir" nor "Part default", so nothing more happens. If
    ''' the dialog is cancelled, nothing changes and the box stays on "Parcourir".
    ''' </summary>
    Private Sub ComboBox15_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox15.SelectedValueChanged
        If ComboBox15.SelectedItem = "Parcourir" Then
            If OpenFileDialog2.ShowDialog = DialogResult.OK Then
                ' EndsWith is case-sensitive here, so a file ending in ".GIF" skips the warning.
                ' Apart from the message box, both branches are the same.
                If OpenFileDialog2.FileName.EndsWith(".gif") Then
                    MsgBox("Attention les images GIF peux altérer le bon fonctionnement de lecteur média" & vbNewLine & "Merci de votre compréhension", MsgBoxStyle.Information)
                    ' SafeFileName holds only the name without its folder, and Items.Add does not
                    ' remove duplicates, so picking the same file twice adds two equal entries.
                    ComboBox15.Items.Add(OpenFileDialog2.SafeFileName)
                    ComboBox15.SelectedItem = OpenFileDialog2.SafeFileName
                    ' The old image is kept and disposed only after the new one is assigned, so
                    ' the picture box never holds a disposed image. Image.FromFile keeps the file
                    ' open until that image is disposed.
                    Dim ancienneimage As System.Drawing.Image = PictureBox6.Image
                    PictureBox6.Image = System.Drawing.Image.FromFile(OpenFileDialog2.FileName)
                    If ancienneimage IsNot Nothing Then ancienneimage.Dispose()
                    PictureBox6.Show()
                Else
                    ComboBox15.Items.Add(OpenFileDialog2.SafeFileName)
                    ComboBox15.SelectedItem = OpenFileDialog2.SafeFileName
                    Dim ancienneimage As System.Drawing.Image = PictureBox6.Image
                    PictureBox6.Image = System.Drawing.Image.FromFile(OpenFileDialog2.FileName)
                    If ancienneimage IsNot Nothing Then ancienneimage.Dispose()
                    PictureBox6.Show()
                End If
            End If
        ElseIf ComboBox15.SelectedItem = "Part default" Then
            ' Only hides the picture; the loaded image stays in PictureBox6 until another file
            ' replaces it.
            PictureBox6.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Works like ComboBox15 but only records the chosen file name; no image is loaded. Cancelling
    ''' the dialog puts the selection back to "Part default", which raises this event again and
    ''' falls into the empty Else.
    ''' </summary>
    Private Sub ComboBox16_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox16.SelectedValueChanged
        If ComboBox16.SelectedItem = "Parcourir" Then
            If OpenFileDialog3.ShowDialog = DialogResult.OK Then
                ComboBox16.Items.Add(OpenFileDialog3.SafeFileName)
                ComboBox16.SelectedItem = OpenFileDialog3.SafeFileName

            Else
                ComboBox16.SelectedItem = "Part default"
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Checks for connectivity by pinging google.com before calling mail2. Both a failed ping and a
    ''' ping that throws, for example when the name cannot be resolved, show the same offline
    ''' message.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            If My.Computer.Network.Ping("google.com") Then
                mail2()
            Else
                MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Vous n’êtes actuellement pas connecté à Internet", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Polls the account's server folder for co.zip. A zero-byte download means no disconnect
    ''' request, so the file is removed and polling continues. Any non-empty file triggers deco7.
    ''' Example: a 0-byte file is deleted and the timer restarted; a 120-byte file calls deco7 and
    ''' leaves the local copy in place.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Try
            My.Computer.Network.DownloadFile(ipserver & "/utilisateur/" & Label21.Text & "/co.zip", compte & "co.zip")
            Dim dr As New System.IO.FileInfo(compte & "co.zip")
            ' CInt throws OverflowException for a file larger than Integer.MaxValue bytes, which
            ' is handled like a failed download.
            Dim list As Integer = CInt(dr.Length())
            If list = 0 Then
                System.IO.File.Delete(compte & "co.zip")
                Timer5.Start()
            Else
                deco7()
            End If
        Catch ex As Exception

            ' A download failure, such as a missing file on the server, only restarts the timer;
            ' the handler never stops Timer5 itself.
            Timer5.Start()
        End Try


    End Sub

    ''' <summary>
    ''' After a Yes answer, deletes every file directly inside the marqueur folder; GetFiles is not
    ''' recursive, so subfolders are left alone. The related buttons are then hidden and ComboBox9
    ''' is emptied. The loop has no Try, so a file that cannot be deleted throws out of the handler
    ''' before the controls are updated.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button24.Click
        Dim g As MsgBoxResult
        g = MsgBox("Voulez-vous vraiment supprimer tous les marqueurs", MsgBoxStyle.YesNo)
        If g = vbYes Then


            For Each deleteFile As String In Directory.GetFiles(marqueur)
                Dim foi As New IO.FileInfo(deleteFile)
                System.IO.File.Delete(deleteFile)

            Next
            Button24.Hide()
            Button2.Hide()
            ComboBox9.Items.Clear()
            MsgBox("Tous les marqueurs ont bien été supprimer", MsgBoxStyle.Information)
        Else
            MsgBox("Aucun marqueur a bien été supprimer", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Takes the count from the selected item's text, for example "15 marqueur" sets marqueurtempsa
    ''' to 15. An item matching none of the thirteen labels leaves marqueurtempsa unchanged.
    ''' </summary>
    Private Sub ComboBox18_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox18.SelectedValueChanged
        If ComboBox18.SelectedItem = "3 marqueur" Then
            marqueurtempsa = 3
        ElseIf ComboBox18.SelectedItem = "5 marqueur" Then
            marqueurtempsa = 5
        ElseIf ComboBox18.SelectedItem = "10 marqueur" Then
            marqueurtempsa = 10
        ElseIf ComboBox18.SelectedItem = "15 marqueur" Then
            marqueurtempsa = 15
        ElseIf ComboBox18.SelectedItem = "20 marqueur" Then
            marqueurtempsa = 20
        ElseIf ComboBox18.SelectedItem = "25 marqueur" Then
            marqueurtempsa = 25
        ElseIf ComboBox18.SelectedItem = "30 marqueur" Then
            marqueurtempsa = 30
        ElseIf ComboBox18.SelectedItem = "35 marqueur" Then
            marqueurtempsa = 35
        ElseIf ComboBox18.SelectedItem = "40 marqueur" Then
            marqueurtempsa = 40
        ElseIf ComboBox18.SelectedItem = "45 marqueur" Then
            marqueurtempsa = 45
        ElseIf ComboBox18.SelectedItem = "50 marqueur" Then
            marqueurtempsa = 50
        ElseIf ComboBox18.SelectedItem = "55 marqueur" Then
            marqueurtempsa = 55
        ElseIf ComboBox18.SelectedItem = "60 marqueur" Then
            marqueurtempsa = 60
        End If
    End Sub
    ''' <summary>
    ''' Each switch handler from here on keeps an integer flag in step with its switch, 1 when
    ''' checked and 0 when not, and shows "Activer" or "Désactivée" in the paired label.
    ''' </summary>
    Private Sub GunaGoogleSwitch9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch9.CheckedChanged
        If GunaGoogleSwitch9.Checked = True Then
            plan = 1
            GunaLabel14.Text = "Activer"
        Else
            plan = 0
            GunaLabel14.Text = "Désactivée"
        End If
    End Sub
    Private Sub GunaGoogleSwitch10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch10.CheckedChanged
        If GunaGoogleSwitch10.Checked = True Then
            miniradio = 1
            GunaLabel16.Text = "Activer"
        Else
            miniradio = 0
            GunaLabel16.Text = "Désactivée"
        End If
    End Sub
    ''' <summary>
    ''' Also mirrors the state onto GunaGoogleSwitch5 of the default Form76 instance, so both
    ''' switches stay in step whichever form the user last looked at.
    ''' </summary>
    Private Sub GunaGoogleSwitch11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch11.CheckedChanged
        If GunaGoogleSwitch11.Checked = True Then
            GunaLabel18.Text = "Activer"
            Form76.GunaGoogleSwitch5.Checked = True
            kara = 1
        Else
            GunaLabel18.Text = "Désactivée"
            kara = 0
            Form76.GunaGoogleSwitch5.Checked = False
        End If
    End Sub
    Private Sub GunaGoogleSwitch12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch12.CheckedChanged
        If GunaGoogleSwitch12.Checked = True Then
            vch = 1
            GunaLabel20.Text = "Activer"
        Else
            vch = 0
            GunaLabel20.Text = "Désactivée"
        End If
    End Sub
    Private Sub GunaGoogleSwitch13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch13.CheckedChanged
        If GunaGoogleSwitch13.Checked = True Then
            vmp = 1
            GunaLabel22.Text = "Activer"
        Else
            vmp = 0
            GunaLabel22.Text = "Désactivée"
        End If
    End Sub
    Private Sub GunaGoogleSwitch14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GunaGoogleSwitch14.CheckedChanged
        If GunaGoogleSwitch14.Checked = True Then
            plans = 1
            GunaLabel24.Text = "Activer"
        Else
            plans = 0
            GunaLabel24.Text = "Désactivée"
        End If
    End Sub
    ''' <summary>
    ''' Applies the orange theme, RGB 255, 128, 0, and records it as couleurtemps = 0. The same
    ''' colour goes to the fill and checked colour of switches 1 to 19, the progress colour of all
    ''' eight circular bars and the square colour of the six tab controls.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        couleurtemps = 0
        GunaGoogleSwitch16.CheckedOnColor = Color.FromArgb(255, 128, 0)
        GunaGoogleSwitch17.CheckedOnColor = Color.FromArgb(255, 128, 0)
        GunaGoogleSwitch18.CheckedOnColor = Color.FromArgb(255, 128, 0)
        GunaGoogleSwitch19.CheckedOnColor = Color.FromArgb(255, 128, 0)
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
        GunaGoogleSwitch15.FillColor = Color.FromArgb(255, 128, 0)
        GunaGoogleSwitch15.CheckedOnColor = Color.FromArgb(255, 128, 0)
        ' Only the clicked swatch gets its _sel image and the others are reset, so exactly one of
        ' PictureBox7 to PictureBox10 looks selected. A control added to the theme must be added
        ' to each colour handler.
        PictureBox7.Image = My.Resources.orange_sel
        PictureBox8.Image = My.Resources.vert
        PictureBox9.Image = My.Resources.bleu
        PictureBox10.Image = My.Resources.rouge
    End Sub
    ''' <summary>
    ''' Green theme, couleurtemps = 1. It colours the same set of controls as the orange handler but
    ''' with Color.Green, RGB 0, 128, 0.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        couleurtemps = 1
        GunaGoogleSwitch16.CheckedOnColor = Color.Green
        GunaGoogleSwitch17.CheckedOnColor = Color.Green
        GunaGoogleSwitch18.CheckedOnColor = Color.Green
        GunaGoogleSwitch19.CheckedOnColor = Color.Green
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
        GunaGoogleSwitch15.FillColor = Color.Green
        GunaGoogleSwitch15.CheckedOnColor = Color.Green
        ChromeTabcontrol1.SquareColor = Color.Green
        ChromeTabcontrol2.SquareColor = Color.Green
        ChromeTabcontrol3.SquareColor = Color.Green
        ChromeTabcontrol4.SquareColor = Color.Green
        ChromeTabcontrol5.SquareColor = Color.Green
        ChromeTabcontrol6.SquareColor = Color.Green
        ' PictureBox8 now shows the selected swatch, and orange, blue and red are shown
        ' unselected.
        PictureBox7.Image = My.Resources.orange
        PictureBox8.Image = My.Resources.vert_sel
        PictureBox9.Image = My.Resources.bleu
        PictureBox10.Image = My.Resources.rouge
    End Sub
    ''' <summary>
    ''' Blue theme, couleurtemps = 2. It colours the same controls with Color.Blue, RGB 0, 0, 255.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        couleurtemps = 2
        GunaGoogleSwitch16.CheckedOnColor = Color.Blue
        GunaGoogleSwitch17.CheckedOnColor = Color.Blue
        GunaGoogleSwitch18.CheckedOnColor = Color.Blue
        GunaGoogleSwitch19.CheckedOnColor = Color.Blue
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
        ' PictureBox9 now shows the selected swatch, and the other three are reset to their plain
        ' images.
        PictureBox7.Image = My.Resources.orange
        PictureBox8.Image = My.Resources.vert
        PictureBox9.Image = My.Resources.bleu_sel
        PictureBox10.Image = My.Resources.rouge
    End Sub

End Class
