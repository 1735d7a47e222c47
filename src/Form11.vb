' Prepares the application's folders and default settings files each time it starts, then opens
' the main form and closes itself. The Load handler can first switch the base folders to a
' portable folder beside the executable. It then clears leftover temporary files and creates each
' missing directory. It writes each settings file with default values only when that file is
' absent, so saved values survive restarts. A chain of calls then runs (internet, mis, lang4,
' set2, set3, set4, set5, passe), each ensuring one more settings file before calling the next,
' and ends by showing Form1 and closing Form4 and this form.
Imports System.IO
Imports System.IO.Compression
Public Class Form11

    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Portable mode is chosen only by the presence of this folder next to the executable.
        ' Windows accepts the mixed "/" and "\" separators used in these paths.
        If Directory.Exists(Application.StartupPath & "/lecteur média/") Then
            repertoire = Application.StartupPath & "/lecteur média/"
            repertoireavis = Application.StartupPath & "/lecteur média/"
            repertoirebacup = Application.StartupPath & "/lecteur média backup/"
            vrportable = 1
            ' Runs right after the three folder fields and vrportable are set, and before any
            ' folder below is created from the path fields.
            chemins()


        Else
        End If

        ' These values are written into settings1 when it is created; dez is declared but not
        ' written anywhere in this method.
        Dim zero As Integer = 0
        Dim un As Integer = 1
        Dim dez As Integer = 0
        Dim vingt As Integer = 0

        If File.Exists(repertoire & "co.zip") Then
            File.Delete(repertoire & "co.zip")
        End If
        ' This file is looked up in the executable's own folder, not in repertoire, so portable
        ' mode does not change where it is removed from.
        If File.Exists(My.Application.Info.DirectoryPath & "/transfaire.txt") Then
            File.Delete(My.Application.Info.DirectoryPath & "/transfaire.txt")
        End If
        ' Directory.CreateDirectory also creates any missing parent folders and does nothing if
        ' the folder already exists.
        If Not (Directory.Exists(repertoire)) Then
            Directory.CreateDirectory(repertoire)
        End If

        If Not Directory.Exists(compte) Then
            Directory.CreateDirectory(compte)
        Else
        End If
        If Not Directory.Exists(dosplaylist) Then
            Directory.CreateDirectory(dosplaylist)
        End If

        If Not Directory.Exists(dostheme) Then
            Directory.CreateDirectory(dostheme)
        End If
        If Not Directory.Exists(dosparamètres) Then
            Directory.CreateDirectory(dosparamètres)
        End If
        If Not Directory.Exists(configbackup) Then
            Directory.CreateDirectory(configbackup)
        End If
        If Not Directory.Exists(mesbacup) Then
            Directory.CreateDirectory(mesbacup)
        End If

        If Not Directory.Exists(cozip) Then
            Directory.CreateDirectory(cozip)
        End If
        If Not Directory.Exists(dossérie) Then
            Directory.CreateDirectory(dossérie)
        End If
        ' The widgets subfolder must exist before widgets\lançer.txt is written further down, or
        ' that StreamWriter would fail.
        If Not Directory.Exists(dosparamètres & "\widgets" & "\") Then
            Directory.CreateDirectory(dosparamètres & "\widgets" & "\")
        End If


        If File.Exists(fichiermisajourdev) Then
        Else
            ' Each file block from here follows one pattern: write defaults only when the file is
            ' missing. WriteLine(0) stores the text "0" followed by a line break.
            Dim triv As New StreamWriter(fichiermisajourdev)
            triv.WriteLine(0)
            triv.Close()
        End If
        If File.Exists(themeselect) Then
        Else
            Dim triv As New StreamWriter(themeselect)
            triv.WriteLine("")
            triv.Close()
        End If


        If Not Directory.Exists(dosentère) Then
            Directory.CreateDirectory(dosentère)
        End If

        ' Empties the cozip folder on every start. GetFiles returns only the top-level files as
        ' full paths, so subfolders and their contents are kept.
        Dim fichiersDirectory As String() = Directory.GetFiles(cozip)
        For Each fichier In fichiersDirectory
            Dim fichierinfo As FileInfo = New FileInfo(fichier)
            File.Delete(fichier)
        Next
        If File.Exists(comtpeco2) Then
        Else
            Dim sw3p As New StreamWriter(comtpeco2)
            sw3p.WriteLine(0)
            sw3p.Close()
        End If
        If File.Exists(fichierconfigbackup) Then
        Else
            ' The backup configuration starts as five lines of "0".
            Dim sw3mp As New StreamWriter(fichierconfigbackup)
            sw3mp.WriteLine(0)
            sw3mp.WriteLine(0)
            sw3mp.WriteLine(0)
            sw3mp.WriteLine(0)
            sw3mp.WriteLine(0)
            sw3mp.Close()
        End If

        If File.Exists(lastedbackup) Then
        Else
            Dim swmfl As New StreamWriter(lastedbackup)
            swmfl.WriteLine(0)

            swmfl.Close()
        End If
        If File.Exists(couleur) Then
        Else
            Dim remt As New StreamWriter(couleur)
            remt.WriteLine(0)
            remt.Close()
        End If
        If File.Exists(marqueurtemp) Then
        Else
            Dim remt As New StreamWriter(marqueurtemp)
            remt.WriteLine(10)
            remt.Close()
        End If
        If File.Exists(localhost) Then
        Else
            Dim lh As New StreamWriter(localhost)
            lh.WriteLine(0)
            lh.Close()
        End If
        ' lastedbackup was already created earlier in this method, so on a normal start this
        ' branch finds the file and writes nothing.
        If File.Exists(lastedbackup) Then
        Else
            Dim hl As New StreamWriter(lastedbackup)
            hl.WriteLine(0)
            hl.Close()
        End If
        If File.Exists(lançer) Then
        Else
            Dim lc As New StreamWriter(lançer)
            lc.WriteLine(0)
            lc.Close()
        End If
        ' Les réglages des films (1 ligne) et des séries (action de fin de téléchargement, puis 1/0), que
        ' Form1 nomme settingfilm et settingseries.
        If File.Exists(dosparamètres & "\film.txt") Then
        Else
            ' The film setting starts at 1; the series file starts as 0 then 1, matching the two
            ' values described above.
            Dim sf As New StreamWriter(dosparamètres & "\film.txt")
            sf.WriteLine(1)
            sf.Close()
        End If
        If File.Exists(dosparamètres & "\séries.txt") Then
        Else
            Dim ss As New StreamWriter(dosparamètres & "\séries.txt")
            ss.WriteLine(0)
            ss.WriteLine(1)
            ss.Close()
        End If
        If File.Exists(dosparamètres & "/autostop.txt") Then
        Else
            Dim ast As New StreamWriter(dosparamètres & "/autostop.txt")
            ast.WriteLine(0)
            ast.Close()
        End If
        If File.Exists(dosparamètres & "\widgets\" & "lançer.txt") Then
        Else
            Dim remee As New StreamWriter(dosparamètres & "\widgets\" & "lançer.txt")
            remee.WriteLine(0)
            remee.Close()
        End If
        If File.Exists(interface1) Then
        Else
            Dim remmp As New StreamWriter(interface1)
            remmp.WriteLine(1)
            remmp.Close()
        End If
        If File.Exists(compteco) Then
        Else
            Dim str5p As New StreamWriter(compteco)
            str5p.WriteLine(0)
            str5p.Close()
        End If



        If Not Directory.Exists(film) Then
            Directory.CreateDirectory(film)
        Else
        End If
        If Not Directory.Exists(like2) Then
            Directory.CreateDirectory(like2)
        Else
        End If
        If Not Directory.Exists(marqueur) Then
            Directory.CreateDirectory(marqueur)
        Else
        End If
        If Not Directory.Exists(radio) Then
            Directory.CreateDirectory(radio)
        Else
        End If
        If Not Directory.Exists(misajours) Then
            Directory.CreateDirectory(misajours)
        Else
        End If
        If Not Directory.Exists(doscontroleparantal) Then
            Directory.CreateDirectory(doscontroleparantal)
        Else
        End If
        If Not Directory.Exists(doscontroleparantal & "\film\") Then
            Directory.CreateDirectory(doscontroleparantal & "\film\")
        Else
        End If
        If Not Directory.Exists(doscontroleparantal & "\Séries\") Then
            Directory.CreateDirectory(doscontroleparantal & "\Séries\")
        Else
        End If

        If Not Directory.Exists(portable) Then
            Directory.CreateDirectory(portable)
        Else
        End If
        If File.Exists(fichiermisauto) Then
        Else
            Dim blm As New StreamWriter(fichiermisauto)
            blm.WriteLine(0)
            blm.Close()
        End If
        ' Favoris2 is deleted on every start, while the Favoris1 folder below is kept.
        If File.Exists(Favoris2) Then
            File.Delete(Favoris2)
        Else
        End If
        If Not Directory.Exists(musique) Then
            Directory.CreateDirectory(musique)
        Else
        End If

        If File.Exists(musiquepar) Then
        Else
            Dim remmf As New StreamWriter(musiquepar)
            remmf.WriteLine(1)
            remmf.Close()
        End If


        If Not Directory.Exists(Favoris1) Then
            Directory.CreateDirectory(Favoris1)
        Else
        End If
        ' Le profil principal: default.txt à 1 et sa photo, que les paramètres lisent à chaque ouverture.
        If Not Directory.Exists(dosprofils & nomprofils) Then
            ' The folder check guards both files: if the profile folder exists but default.txt or
            ' photo.png is gone, neither is recreated here.
            Directory.CreateDirectory(dosprofils & nomprofils)
            Dim prof As New StreamWriter(dosprofils & nomprofils & "/default.txt")
            prof.WriteLine(1)
            prof.Close()
            ' A new 128x128 Bitmap has every pixel zeroed, so the saved photo is a blank, fully
            ' transparent image.
            Dim photo As New Bitmap(128, 128)
            photo.Save(dosprofils & nomprofils & "/photo.png", Imaging.ImageFormat.Png)
            photo.Dispose()
        End If
        ' Counts every profile subfolder, including the one just ensured, so the value is at least
        ' 1 from here on.
        coutprofils = Directory.GetDirectories(dosprofils).Length


        If File.Exists(historique) Then
        Else
            Dim fichierhistorique As New StreamWriter(historique)
            ' WriteLine with no argument writes only a line break, leaving a history file with one
            ' empty line.
            fichierhistorique.WriteLine()
            fichierhistorique.Close()
        End If
        If File.Exists(mailcontroleparantal) Then
        Else
            Dim fichiermailparental As New StreamWriter(mailcontroleparantal)
            fichiermailparental.WriteLine(0)
            fichiermailparental.Close()
        End If
        If File.Exists(passcontroleparantal) Then
        Else
            Dim fichierpasseparental As New StreamWriter(passcontroleparantal)
            fichierpasseparental.WriteLine(0)
            fichierpasseparental.Close()
        End If
        If File.Exists(optioncontrleparantal) Then
        Else
            ' The parental options file starts as seven lines of "0".
            Dim fichieroptionparental As New StreamWriter(optioncontrleparantal)
            fichieroptionparental.WriteLine(0)
            fichieroptionparental.WriteLine(0)
            fichieroptionparental.WriteLine(0)
            fichieroptionparental.WriteLine(0)
            fichieroptionparental.WriteLine(0)
            fichieroptionparental.WriteLine(0)
            fichieroptionparental.WriteLine(0)

            fichieroptionparental.Close()
        End If

        If File.Exists(settings5) Then
        Else
            Dim fg As New StreamWriter(settings5)
            fg.WriteLine(0)
            fg.Close()
        End If

        If File.Exists(settings4) Then
        Else
            Dim fichiersettings4 As New StreamWriter(settings4)
            fichiersettings4.WriteLine(1)
            fichiersettings4.Close()
        End If


        If File.Exists(startpage) Then
        Else
            Dim fichierstartpage As New StreamWriter(startpage)
            fichierstartpage.WriteLine(0)

            fichierstartpage.Close()
        End If

        If File.Exists(setting) Then
        Else
            Dim fichiersetting As New StreamWriter(setting)
            fichiersetting.WriteLine(0)
            fichiersetting.Close()
        End If

        If File.Exists(filmhc) Then
        Else
            Dim jk As New StreamWriter(filmhc)
            jk.WriteLine(0)
            jk.Close()
        End If


        If Not Directory.Exists(discté) Then
            Directory.CreateDirectory(discté)
        Else
        End If

        ' misa is removed on every start and never recreated here.
        If File.Exists(misa) Then
            File.Delete(misa)

        Else
        End If

        If File.Exists(dev) Then
        Else
            Dim sfre As New StreamWriter(dev)
            sfre.WriteLine(0)
            sfre.Close()
        End If


        If File.Exists(settings1) Then
            ' The third line (index 2) decides the branch. The string is converted to a number for
            ' the comparison, so "1" matches 1. A file with fewer than three lines would throw
            ' here, outside any Try.
            Dim sd As String() = File.ReadAllLines(settings1)
            If sd(2) = 1 Then
                ' Both branches reach lang4, because internet calls mis and mis calls lang4.
                internet()
            Else
                lang4()

            End If
        Else
            ' A new settings1 gets four lines, "0", "1", "1", "0". This branch goes straight to
            ' lang4 without internet, but it ends in the same place.
            Dim fichiersettings1 As New StreamWriter(settings1)
            fichiersettings1.WriteLine(zero)
            fichiersettings1.WriteLine(un)
            fichiersettings1.WriteLine("1")
            fichiersettings1.WriteLine(vingt)
            fichiersettings1.Close()


            lang4()
        End If
        ' Control returns here after the lang4 chain has shown Form1 and called Close. Close does
        ' not stop this method, so the remaining steps still run.
        Dim s As String() = File.ReadAllLines(settings1)
        Try
            ' The comparison only probes whether a fifth line exists and is numeric. Either a
            ' missing line (IndexOutOfRangeException) or non-numeric text (InvalidCastException)
            ' lands in the Catch.
            If s(4) = 1 Or s(4) = 0 Then
            Else
            End If

        Catch ex As Exception
            Dim textsdf As String() = File.ReadAllLines(settings1)
            Dim lignesfds1o As String = textsdf(0)
            Dim lignesfsd2o As String = textsdf(1)
            Dim lignesfdso3 As String = textsdf(2)
            Dim lignsdfes4o As String = textsdf(3)

            Dim ionotitulna As Integer = 0

            ' Rewrites the file as its first four lines plus "0". Any text after line four is
            ' dropped. For example, a fresh file 0,1,1,0 becomes 0,1,1,0,0. The Catch itself needs
            ' at least four lines, or textsdf(3) throws.
            Dim ppfi As New StreamWriter(settings1)
            ppfi.WriteLine(lignesfds1o)
            ppfi.WriteLine(lignesfsd2o)
            ppfi.WriteLine(lignesfdso3)
            ppfi.WriteLine(lignsdfes4o)
            ppfi.WriteLine(ionotitulna)

            ppfi.Close()

        End Try
        Dim sddss As String() = File.ReadAllLines(settings1)
        Try
            ' Same probe for a sixth line. It runs after the first repair, so a fresh file arrives
            ' here with exactly five lines.
            If sddss(5) = 1 Or sddss(5) = 0 Then
            Else
            End If

        Catch ex As Exception
            Dim textsdf As String() = File.ReadAllLines(settings1)
            Dim lignesfds1o As String = textsdf(0)
            Dim lignesfsd2o As String = textsdf(1)
            Dim lignesfdso3 As String = textsdf(2)
            Dim lignsdfes4o As String = textsdf(3)
            Dim lignzsfes5o As String = textsdf(4)
            Dim ionotitulna As Integer = 1
            Dim marqueurpage As Integer = 5
            ' Appends "1" and "5" as lines six and seven. Continuing the example, 0,1,1,0,0
            ' becomes 0,1,1,0,0,1,5, and both probes pass on the next start.
            Dim ppfi As New StreamWriter(settings1)
            ppfi.WriteLine(lignesfds1o)
            ppfi.WriteLine(lignesfsd2o)
            ppfi.WriteLine(lignesfdso3)
            ppfi.WriteLine(lignsdfes4o)
            ppfi.WriteLine(lignzsfes5o)
            ppfi.WriteLine(ionotitulna)
            ppfi.WriteLine(marqueurpage)
            ppfi.Close()
        End Try


        If File.Exists(imgmusique) Then
        Else
            ' Both this file and ettt start as three lines of "0".
            Dim fi As New StreamWriter(imgmusique)
            fi.WriteLine(0)
            fi.WriteLine(0)
            fi.WriteLine(0)
            fi.Close()
        End If


        If File.Exists(ettt) Then
        Else
            Dim fif As New StreamWriter(ettt)
            fif.WriteLine(0)
            fif.WriteLine(0)
            fif.WriteLine(0)
            fif.Close()
        End If

        ' compteco, comtpeco2 and localhost were all created earlier in this method, so these
        ' blocks write only if those files vanished in between.
        If File.Exists(compteco) Then
        Else
            Dim fichiercompteco As New StreamWriter(compteco)
            fichiercompteco.WriteLine(0)
            fichiercompteco.Close()
        End If

        If File.Exists(comtpeco2) Then
        Else
            Dim fichiercompteco2 As New StreamWriter(comtpeco2)
            fichiercompteco2.WriteLine(0)
            fichiercompteco2.Close()
        End If
        If File.Exists(localhost) Then
        Else
            Dim fichierlocalhost As New StreamWriter(localhost)
            fichierlocalhost.WriteLine(0)
            fichierlocalhost.Close()
        End If

        If File.Exists(utilitairetemps) Then
        Else
            Dim fichierutilitaire As New StreamWriter(utilitairetemps)
            fichierutilitaire.WriteLine(0)
            fichierutilitaire.Close()
        End If
        If Directory.Exists(dictéenligne) Then
        Else
            Directory.CreateDirectory(dictéenligne)
        End If
        Dim fichiersDirectory_ As String() = Directory.GetFiles(dictéenligne)
        For Each fichier In fichiersDirectory_
            Dim fichierinfo As FileInfo = New FileInfo(fichier)
            ' The path is rebuilt from the folder field and the bare file name, which only matches
            ' GetFiles' result if dictéenligne ends with a separator.
            File.Delete(dictéenligne & fichierinfo.Name)
        Next


    End Sub


    ''' <summary>
    ''' First link of the start-up chain when settings1 line three is 1. It adds nothing before
    ''' handing on to mis.
    ''' </summary>
    Sub internet()


        mis()

    End Sub
    Sub mis()


        lang4()

    End Sub

    ''' <summary>
    ''' Entry point shared by both settings1 branches; the chain it starts ends in passe, which
    ''' closes this form.
    ''' </summary>
    Sub lang4()


        set2()
    End Sub
    Sub set2()
        Dim zero As Integer = 0
        Dim dez As Integer = 0
        Dim un As Integer = 1
        ' Ensures repertoire exists before settings2 is written inside it, even though the Load
        ' handler normally created it already.
        If Not (Directory.Exists(repertoire)) Then
            Directory.CreateDirectory(repertoire)
        End If
        If File.Exists(settings2) Then
            set3()
        Else
            ' Default settings2 is "0", "0", "1". Both branches call set3, so the chain continues
            ' whether or not the file existed.
            Dim jfd As New StreamWriter(settings2)
            jfd.WriteLine(zero)
            jfd.WriteLine(dez)
            jfd.WriteLine(un)
            jfd.Close()
            set3()
        End If

    End Sub
    Sub set3()
        Dim zero As Integer = 0
        Dim dez As Integer = 0
        Dim un As Integer = 1
        Dim vingt As Integer = 0
        If File.Exists(settings3) Then
            set4()
        Else
            ' Default settings3 is "0", "1", "1", "0" (vingt holds 0).
            Dim jfd As New StreamWriter(settings3)
            jfd.WriteLine(zero)
            jfd.WriteLine(un)
            jfd.WriteLine(un)
            jfd.WriteLine(vingt)
            jfd.Close()
            set4()
        End If
    End Sub
    Sub set4()
        Dim un As Integer = 1

        If File.Exists(notification) Then
            set5()
        Else
            ' The notification file defaults to "1". Each set step calls the next one in both
            ' branches, so set5 and passe are always reached.
            Dim sela As New StreamWriter(notification)
            sela.WriteLine(un)
            sela.Close()

            set5()
        End If
    End Sub
    Sub set5()
        Dim un As Integer = 1

        If File.Exists(théme) Then
            passe()
        Else
            ' The théme file defaults to "1" before handing over to passe.
            Dim sflo As New StreamWriter(théme)
            sflo.WriteLine(un)
            sflo.Close()
            passe()
        End If
    End Sub

    Sub passe()
        ' interface1 is guaranteed to exist here, because the Load handler creates it with "1"
        ' before the settings1 branch starts this chain. Its first line picks the branch.
        Dim s As String() = File.ReadAllLines(interface1)
        If s(0) = 0 Then
            ' With interface1 at 0, Form136 is shown in addition to Form1. The default value 1
            ' takes the other branch, which shows only Form1.
            Form136.Show()
            Form1.Show()
            Form4.Close()
            ' Close is called on this form while its Load handler is still on the call stack.
            Close()

        Else
            Form1.Show()
            Form4.Close()
            Close()
        End If
    End Sub



    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
