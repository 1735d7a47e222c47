Imports System.IO
Imports System.Net
''' <summary>
''' Les chemins, fichiers de paramètres, serveurs et drapeaux partagés par toutes les fenêtres.
''' </summary>
Public Module variable
    'dossiers racines: Form11 les remplace par ceux de la version portable puis appelle chemins()
    Public repertoire As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/lecteur média/"
    ''' <summary>
    ''' repertoireavis is set once, when the module initialises; later changes to repertoire do not
    ''' reach it.
    ''' </summary>
    Public repertoireavis As String = repertoire
    Public repertoirebacup As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/lecteur média backup/"

    'dossiers
    Public compte, cozip, dosprofils, dosplaylist, dostheme, dosparamètres, configbackup, mesbacup, dossérie, dosentère As String
    ''' <summary>
    ''' These stay Nothing until chemins runs. It builds the folder paths, and after them the file
    ''' paths derived from those folders.
    ''' </summary>
    Public film, like2, marqueur, radio, misajours, doscontroleparantal, portable, musique, Favoris1, discté, dictéenligne As String

    'fichiers
    Public compteco, comtpeco2, historique, lançer, théme, themeselect, settings1, settings2, settings3, settings4, settings5, setting As String
    Public notification, fichiermisajourdev, fichiermisauto, fichierconfigbackup, lastedbackup, couleur, marqueurtemp, localhost, interface1 As String
    Public musiquepar, mailcontroleparantal, passcontroleparantal, optioncontrleparantal, startpage, filmhc, misa, Favoris2, dev, imgmusique, ettt, utilitairetemps As String

    'nom et versions du lecteur
    Public lecteurnom As String = "lecteur média"
    Public vr As String = "1.9.5"
    Public vr2 As String = "1.9.5"
    Public vrdev As String = "1.9.5"
    Public vrportable As Integer = 0

    'serveurs (paramètres du programme)
    Public ipserver As String = My.Settings.ipserver
    ''' <summary>
    ''' FTP paths such as "series/pages/" are appended to ipserver, and read-only downloads such as
    ''' film.txt to ipsite, so each setting must end with a slash. Both are read once, when the
    ''' module initialises.
    ''' </summary>
    Public ipsite As String = My.Settings.ipsite
    Public passftp As String = My.Settings.passftp

    'drapeaux et valeurs
    Public BCstart As Integer = 0
    Public misdlno As Integer = 0
    Public misdlok As Integer = 0
    Public opentchat As Integer = 0
    Public servertemps As Integer = 0
    Public servertemps2 As Integer = 0
    Public coutprofils As Integer = 0
    Public nomprofils As String = Environment.UserName
    Public playlistnom As String = ""

    ''' <summary>
    ''' A module constructor runs once, before any member is first used, so every path is set from
    ''' the default folders even when nothing else calls chemins.
    ''' </summary>
    Sub New()
        chemins()
    End Sub

    ''' <summary>
    ''' Construit tous les chemins à partir de repertoire et repertoirebacup.
    ''' </summary>
    Public Sub chemins()
        ' With repertoire ".../lecteur média/", cozip becomes ".../lecteur média/cozip/".
        ' dostheme, dosparamètres, dossérie and mesbacup get no trailing slash, so callers must
        ' add one before a file name.
        compte = repertoire & "compte/"
        cozip = repertoire & "cozip/"
        dosprofils = repertoire & "profils/"
        dosplaylist = repertoire & "playlist/"
        dostheme = repertoire & "thème"
        dosparamètres = repertoire & "paramètres"
        configbackup = repertoire & "sauvegarde/"
        mesbacup = repertoirebacup & "mes sauvegardes"
        dossérie = repertoire & "séries"
        dosentère = repertoirebacup & "exportation/"
        film = repertoire & "film/"
        like2 = repertoire & "like/"
        marqueur = repertoire & "marqueur/"
        radio = repertoire & "radio/"
        misajours = repertoire & "mis a jours/"
        doscontroleparantal = repertoire & "contrôle parental/"
        portable = repertoire & "portable/"
        musique = repertoire & "musique/"
        Favoris1 = repertoire & "favoris/"
        discté = repertoire & "dictée/"
        dictéenligne = repertoire & "dictée en ligne/"

        ' File paths are built after the folders they depend on: compteco after compte,
        ' fichierconfigbackup after configbackup, and the parental-control files after
        ' doscontroleparantal. Reversing the order would combine them with Nothing or with old
        ' folders.
        compteco = compte & "compteco.txt"
        comtpeco2 = compte & "comtpeco2.txt"
        historique = repertoire & "historique.txt"
        lançer = repertoire & "lançer.txt"
        théme = repertoire & "théme.txt"
        themeselect = repertoire & "themeselect.txt"
        settings1 = repertoire & "settings1.txt"
        settings2 = repertoire & "settings2.txt"
        settings3 = repertoire & "settings3.txt"
        settings4 = repertoire & "settings4.txt"
        settings5 = repertoire & "settings5.txt"
        setting = repertoire & "setting.txt"
        notification = repertoire & "notification.txt"
        fichiermisajourdev = repertoire & "mis a jours dev.txt"
        fichiermisauto = repertoire & "mis a jours auto.txt"
        fichierconfigbackup = configbackup & "config.txt"
        lastedbackup = configbackup & "dernière sauvegarde.txt"
        couleur = repertoire & "couleur.txt"
        marqueurtemp = repertoire & "marqueur temps.txt"
        localhost = repertoire & "localhost.txt"
        interface1 = repertoire & "interface.txt"
        musiquepar = repertoire & "musique.txt"
        mailcontroleparantal = doscontroleparantal & "mail.txt"
        passcontroleparantal = doscontroleparantal & "passe.txt"
        optioncontrleparantal = doscontroleparantal & "option.txt"
        startpage = repertoire & "startpage.txt"
        filmhc = repertoire & "filmhc.txt"
        misa = repertoire & "misa.txt"
        Favoris2 = repertoire & "favoris.txt"
        dev = repertoire & "dev.txt"
        imgmusique = repertoire & "image musique.txt"
        ettt = repertoire & "effet.txt"
        utilitairetemps = repertoire & "utilitaire.txt"
    End Sub

    ''' <summary>
    ''' Canal des mises à jour choisi dans les paramètres: 1 = Bêta, 0 = Stable.
    ''' </summary>
    Public ReadOnly Property canalmis As Integer
        Get
            ' The file is read again on each access, and its first line is converted implicitly to
            ' Integer. An empty file throws IndexOutOfRangeException, and non-numeric text throws
            ' InvalidCastException.
            Return File.ReadAllLines(fichiermisajourdev)(0)
        End Get
    End Property

    ''' <summary>
    ''' 1 quand les mises à jour s'installent toutes seules (Form162 au lieu de Form72).
    ''' </summary>
    Public ReadOnly Property testdev2 As Integer
        Get
            ' This follows the same rules as canalmis: a fresh read on each access, with the first
            ' line converted to Integer.
            Return File.ReadAllLines(fichiermisauto)(0)
        End Get
    End Property

    ''' <summary>
    ''' The thresholds are 1024, 1024² and 1024³. For 1536 the result is 1.5 Ko, and for 5000000 it
    ''' is 5000000 / 1048576 = 4.768 Mo. Negative sizes fall into the Octets case, and the decimal
    ''' separator follows the current culture.
    ''' </summary>
    Function func_RoundTaille(ByVal LaTaille As Long) As String

        Select Case LaTaille
            Case Is < 1024 : Return Math.Round(LaTaille) & " Octets"
            Case Is < 1048576 : Return Math.Round(LaTaille / 1024, 3) & " Ko"
            Case Is < 1073741824 : Return Math.Round(LaTaille / 1048576, 3) & " Mo"
            Case Else : Return Math.Round(LaTaille / 1073741824, 3) & " Go"
        End Select
    End Function

    ''' <summary>
    ''' L'adresse de cette machine sur le réseau local, sans rien demander au dehors.
    ''' </summary>
    Function MyIP_WinHTTP() As String
        For Each adresse As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
            If adresse.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                Return adresse.ToString()
            End If
        Next
        Return IPAddress.Loopback.ToString()
    End Function
End Module

''' <summary>
''' The size is found by summing Length over every file from a single recursive listing; an empty
''' folder gives 0.
''' </summary>
Public Class FolderSizeCalculator
    ''' <summary>
    ''' La taille d'un dossier et de tout ce qu'il contient, en octets.
    ''' </summary>
    Public Shared Function GetFolderSize(dossier As String) As Long
        Dim taille As Long = 0
        ' AllDirectories walks every subfolder. A missing folder throws
        ' DirectoryNotFoundException, and an unreadable subfolder throws
        ' UnauthorizedAccessException, so no partial total is returned.
        For Each fichier As FileInfo In New DirectoryInfo(dossier).GetFiles("*", SearchOption.AllDirectories)
            taille += fichier.Length
        Next
        Return taille
    End Function
End Class
