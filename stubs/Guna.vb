' Remplace les contrôles de la bibliothèque Guna.UI (Guna.UI.WinForms) que les fenêtres utilisent.
' Chacun hérite du contrôle Windows Forms qui fait le même travail ; les couleurs propres à Guna
' ne sont que de l'apparence et sont simplement gardées.

Namespace Guna.UI.WinForms

    Public Class GunaLabel
        Inherits Label
    End Class

    ' Interrupteur marche / arrêt : Checked et CheckedChanged viennent de la case à cocher
    Public Class GunaGoogleSwitch
        Inherits CheckBox

        Public Property BaseColor As Color
        Public Property CheckedOnColor As Color
        Public Property CheckedOffColor As Color
        Public Property FillColor As Color
    End Class

    Public Class GunaTrackBar
        Inherits TrackBar

        Public Property TrackColor As Color
        Public Property TrackHoverColor As Color
        Public Property TrackIdleColor As Color
        Public Property TrackPressedColor As Color
    End Class

    Public Class GunaMetroTrackBar
        Inherits TrackBar

        ' Les fenêtres attendent un ScrollEventArgs
        Public Shadows Event Scroll As ScrollEventHandler

        Public Property TrackColor As Color
        Public Property TrackHoverColor As Color
        Public Property TrackIdleColor As Color
        Public Property TrackPressedColor As Color

        ' Une valeur hors des bornes est ramenée dans les bornes
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Protected Overrides Sub OnScroll(e As EventArgs)
            MyBase.OnScroll(e)
            RaiseEvent Scroll(Me, New ScrollEventArgs(ScrollEventType.ThumbTrack, Value))
        End Sub
    End Class

    Public Class GunaCirclePictureBox
        Inherits PictureBox

        Public Property BaseColor As Color
        Public Property UseTransfarantBackground As Boolean
    End Class

    Public Class GunaAdvenceButton
        Inherits Button

        Public Property BaseColor As Color
        Public Property OnHoverBaseColor As Color
        Public Property OnHoverBorderColor As Color
        Public Property OnHoverLineColor As Color
        Public Property OnPressedColor As Color
    End Class

End Namespace
