'Onglets du thème « Chrome » : un carré de couleur marque l'onglet sélectionné.
Public Class ChromeTabcontrol
    Inherits TabControl

    Private _SquareColor As Color = Color.FromArgb(78, 87, 100)
    Private _ShowOuterBorders As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    'Couleur du carré de l'onglet sélectionné
    Public Property SquareColor As Color
        Get
            Return _SquareColor
        End Get
        Set(ByVal value As Color)
            _SquareColor = value
            Invalidate()
        End Set
    End Property

    'Trace la bordure extérieure du contrôle
    Public Property ShowOuterBorders As Boolean
        Get
            Return _ShowOuterBorders
        End Get
        Set(ByVal value As Boolean)
            _ShowOuterBorders = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        For i As Integer = 0 To TabCount - 1
            Dim r As Rectangle = GetTabRect(i)
            If i = SelectedIndex Then
                Using b As New SolidBrush(_SquareColor)
                    e.Graphics.FillRectangle(b, r.X + 4, r.Y + (r.Height - 8) \ 2, 8, 8)
                End Using
            End If
            TextRenderer.DrawText(e.Graphics, TabPages(i).Text, Font, New Rectangle(r.X + 16, r.Y, r.Width - 16, r.Height), ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        Next
        If _ShowOuterBorders Then
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
        End If
    End Sub
End Class

'Bouton du thème « Chrome »
Public Class ChromeButton
    Inherits Button
End Class
