' Remplace le contrôle CircularProgressBar (bibliothèque CircularProgressBar) : une barre de
' progression ronde qui dessine un arc pour sa valeur et son texte au centre.

Namespace CircularProgressBar

    Public Class CircularProgressBar
        Inherits Control

        Private valeur As Integer
        Private couleurProgression As Color = Color.FromArgb(0, 120, 215)

        Public Property Minimum As Integer = 0
        Public Property Maximum As Integer = 100

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Integer
            Get
                Return valeur
            End Get
            Set(value As Integer)
                ' Any value is stored here, even outside Minimum and Maximum, and OnPaint only
                ' clamps the arc. The library's control gets Value from ProgressBar, which throws
                ' ArgumentOutOfRangeException for a value out of range.
                valeur = value
                Invalidate()
            End Set
        End Property

        Public Property ProgressColor As Color
            Get
                Return couleurProgression
            End Get
            Set(value As Color)
                couleurProgression = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim épaisseur As Integer = Math.Max(2, Math.Min(Width, Height) \ 10)
            Dim cadre As New Rectangle(épaisseur, épaisseur, Math.Min(Width, Height) - 2 * épaisseur, Math.Min(Width, Height) - 2 * épaisseur)
            If cadre.Width <= 0 Then Exit Sub
            Dim part As Single = 0
            If Maximum > Minimum Then part = CSng(Math.Max(0, Math.Min(1, (valeur - Minimum) / (Maximum - Minimum))))
            Using fond As New Pen(Color.LightGray, épaisseur), trait As New Pen(couleurProgression, épaisseur)
                e.Graphics.DrawEllipse(fond, cadre)
                e.Graphics.DrawArc(trait, cadre, -90, 360 * part)
            End Using
            TextRenderer.DrawText(e.Graphics, Text, Font, cadre, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

    End Class

End Namespace
