' Remplace le contrôle ActiveX Windows Media Player (AxWMPLib / WMPLib), qui n'existe pas hors de Windows.
' C'est un simple moteur d'état : il ne décode rien et ne joue aucun son, mais il garde l'état que les
' appels lui donnent (média, état de lecture, position, volume) et lève les événements dans l'ordre
' d'un vrai lecteur, sur le fil de l'interface : lecture (3), pause (2), arrêt (1), fin du média (8).
' La position avance pendant la lecture ; la durée n'est lue que dans l'en-tête des fichiers WAV
' (0 pour les autres médias et les flux, qui ne finissent donc jamais seuls).
Imports System.ComponentModel
Imports System.IO

Namespace AxWMPLib

    Public Class _WMPOCXEvents_PlayStateChangeEvent
    End Class

    Public Class _WMPOCXEvents_MediaErrorEvent
    End Class

    Public Class _WMPOCXEvents_CurrentItemChangeEvent
    End Class

    Public Class _WMPOCXEvents_KeyDownEvent
        Public nKeyCode As Short
        Public Sub New(ByVal nKeyCode As Short)
            Me.nKeyCode = nKeyCode
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Event PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event MediaError(sender As Object, e As _WMPOCXEvents_MediaErrorEvent)
        Public Event CurrentItemChange(sender As Object, e As _WMPOCXEvents_CurrentItemChangeEvent)
        Public Event KeyDownEvent(sender As Object, e As _WMPOCXEvents_KeyDownEvent)
        Public Event StatusChange As EventHandler
        Public Event ErrorEvent As EventHandler

        Public Property OcxState As AxHost.State
        Public Property fullScreen As Boolean
        Public Property enableContextMenu As Boolean = True
        Public ReadOnly Property settings As New WMPLib.WMPSettings
        Public ReadOnly Property currentMedia As New WMPLib.WMPMedia
        Public ReadOnly Property currentPlaylist As WMPLib.WMPPlaylist
        Public ReadOnly Property Ctlcontrols As WMPLib.WMPControls
        Public ReadOnly Property playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Public ReadOnly Property status As String = ""

        Private adresse As String = ""
        Friend position As Double
        Private vitesse As Double = 1
        ' Fait avancer la position pendant la lecture, comme le ferait le rendu du média
        Private WithEvents horloge As New Timer With {.Interval = 250}

        Public Sub New()
            currentPlaylist = New WMPLib.WMPPlaylist(Me)
            Ctlcontrols = New WMPLib.WMPControls(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Donner une adresse ouvre le média et lance la lecture (autoStart d'un vrai lecteur)
        Public Property URL As String
            Get
                Return adresse
            End Get
            Set(value As String)
                adresse = value
                Dim nom As String = value.Split("?"c)(0)
                nom = nom.Substring(nom.LastIndexOfAny({"/"c, "\"c}) + 1)
                currentMedia.name = Path.GetFileNameWithoutExtension(nom)
                currentMedia.duration = 0
                position = 0
                RaiseEvent CurrentItemChange(Me, New _WMPOCXEvents_CurrentItemChangeEvent)
                If Not value.Contains("://") Then
                    If Not File.Exists(value) Then
                        RaiseEvent MediaError(Me, New _WMPOCXEvents_MediaErrorEvent)
                        ChangerÉtat(WMPLib.WMPPlayState.wmppsReady, "Prêt")
                        Exit Property
                    End If
                    currentMedia.duration = DuréeWav(value)
                End If
                ChangerÉtat(WMPLib.WMPPlayState.wmppsTransitioning, "Ouverture du média")
                Lire()
            End Set
        End Property

        Friend Sub Lire()
            If adresse = "" Then Exit Sub
            vitesse = 1
            horloge.Start()
            ChangerÉtat(WMPLib.WMPPlayState.wmppsPlaying, "Lecture en cours")
        End Sub

        Friend Sub Pause()
            If _playState <> WMPLib.WMPPlayState.wmppsPlaying AndAlso _playState <> WMPLib.WMPPlayState.wmppsScanForward Then Exit Sub
            horloge.Stop()
            ChangerÉtat(WMPLib.WMPPlayState.wmppsPaused, "En pause")
        End Sub

        Friend Sub Arrêter()
            horloge.Stop()
            position = 0
            If adresse = "" Then Exit Sub
            ChangerÉtat(WMPLib.WMPPlayState.wmppsStopped, "Arrêté")
        End Sub

        Friend Sub AvanceRapide()
            If _playState <> WMPLib.WMPPlayState.wmppsPlaying Then Exit Sub
            vitesse = 5
            ChangerÉtat(WMPLib.WMPPlayState.wmppsScanForward, "Avance rapide")
        End Sub

        ' Vider la liste ferme le média en cours
        Friend Sub Fermer()
            Arrêter()
            adresse = ""
            currentMedia.name = ""
            currentMedia.duration = 0
        End Sub

        ' Comme un vrai lecteur, n'annonce que les changements d'état
        Private Sub ChangerÉtat(ByVal état As WMPLib.WMPPlayState, ByVal texte As String)
            If état = _playState Then Exit Sub
            _playState = état
            _status = texte
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent)
            RaiseEvent StatusChange(Me, EventArgs.Empty)
        End Sub

        Private Sub horloge_Tick(sender As Object, e As EventArgs) Handles horloge.Tick
            position += vitesse * horloge.Interval / 1000
            If currentMedia.duration > 0 AndAlso position >= currentMedia.duration Then
                horloge.Stop()
                position = currentMedia.duration
                ChangerÉtat(WMPLib.WMPPlayState.wmppsMediaEnded, "Média terminé")
                ' Une fenêtre peut lancer le média suivant pendant l'événement : on ne l'arrête alors pas
                If _playState = WMPLib.WMPPlayState.wmppsMediaEnded Then
                    position = 0
                    ChangerÉtat(WMPLib.WMPPlayState.wmppsStopped, "Arrêté")
                End If
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            RaiseEvent KeyDownEvent(Me, New _WMPOCXEvents_KeyDownEvent(CShort(e.KeyCode)))
        End Sub

        ' Durée d'un fichier WAV (quel que soit son nom) : taille du bloc "data" divisée par les octets par seconde de l'en-tête
        Private Shared Function DuréeWav(ByVal fichier As String) As Double
            Using lecteur As New BinaryReader(File.OpenRead(fichier))
                If lecteur.BaseStream.Length < 12 OrElse New String(lecteur.ReadChars(4)) <> "RIFF" Then Return 0
                lecteur.ReadBytes(8)
                Dim octetsParSeconde As Integer = 0
                While lecteur.BaseStream.Position + 8 <= lecteur.BaseStream.Length
                    Dim bloc As String = New String(lecteur.ReadChars(4))
                    Dim taille As Integer = lecteur.ReadInt32()
                    If bloc = "fmt " Then
                        lecteur.ReadBytes(8)
                        octetsParSeconde = lecteur.ReadInt32()
                        lecteur.ReadBytes(taille - 12)
                    ElseIf bloc = "data" Then
                        If octetsParSeconde = 0 Then Return 0
                        ' espeak-ng écrit une taille 0x7FFFFFFF quand il écrit sur un flux : on prend alors la fin du fichier
                        Return Math.Min(taille, lecteur.BaseStream.Length - lecteur.BaseStream.Position) / octetsParSeconde
                    Else
                        lecteur.ReadBytes(taille)
                    End If
                End While
            End Using
            Return 0
        End Function

    End Class

End Namespace

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
        wmppsMediaEnded = 8
        wmppsTransitioning = 9
        wmppsReady = 10
    End Enum

    Public Class WMPSettings
        Private niveau As Integer = 50
        Public Property mute As Boolean

        ' Le volume d'un vrai lecteur reste entre 0 et 100
        Public Property volume As Integer
            Get
                Return niveau
            End Get
            Set(value As Integer)
                niveau = Math.Max(0, Math.Min(100, value))
            End Set
        End Property
    End Class

    Public Class WMPMedia
        Public Property name As String = ""
        Public Property duration As Double

        Public ReadOnly Property durationString As String
            Get
                Return EnTexte(duration)
            End Get
        End Property

        ' Forme "mm:ss", ou "hh:mm:ss" à partir d'une heure
        Friend Shared Function EnTexte(ByVal secondes As Double) As String
            Dim temps As TimeSpan = TimeSpan.FromSeconds(Math.Floor(secondes))
            If temps.TotalHours >= 1 Then Return temps.ToString("hh\:mm\:ss")
            Return temps.ToString("mm\:ss")
        End Function
    End Class

    Public Class WMPPlaylist
        Private ReadOnly lecteur As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal lecteur As AxWMPLib.AxWindowsMediaPlayer)
            Me.lecteur = lecteur
        End Sub

        Public Sub clear()
            lecteur.Fermer()
        End Sub
    End Class

    Public Class WMPControls
        Private ReadOnly lecteur As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal lecteur As AxWMPLib.AxWindowsMediaPlayer)
            Me.lecteur = lecteur
        End Sub

        Public Sub play()
            lecteur.Lire()
        End Sub

        Public Sub pause()
            lecteur.Pause()
        End Sub

        Public Sub [stop]()
            lecteur.Arrêter()
        End Sub

        Public Sub fastForward()
            lecteur.AvanceRapide()
        End Sub

        ' La liste de lecture ne contient que le média de URL : pas de suivant ni de précédent
        Public Sub [next]()
        End Sub

        Public Sub previous()
        End Sub

        Public Property currentPosition As Double
            Get
                Return lecteur.position
            End Get
            Set(value As Double)
                lecteur.position = value
            End Set
        End Property

        Public ReadOnly Property currentPositionString As String
            Get
                Return WMPMedia.EnTexte(lecteur.position)
            End Get
        End Property
    End Class

End Namespace
