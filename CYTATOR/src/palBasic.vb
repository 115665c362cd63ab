''' <summary>A panel painted in a gradient from Color1 to Color2.</summary>
Public Class palBasic
    Inherits Panel

    Private _color1 As Color = Color.White
    Private _color2 As Color = Color.RoyalBlue

    Public Property Color1 As Color
        Get
            Return _color1
        End Get
        Set(ByVal value As Color)
            _color1 = value
            ' Invalidate repaints the panel so the new colour shows at once; Color2 does the same.
            Invalidate()
        End Set
    End Property

    Public Property Color2 As Color
        Get
            Return _color2
        End Get
        Set(ByVal value As Color)
            _color2 = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' A zero-sized rectangle would make LinearGradientBrush throw, so painting is skipped
        ' while the panel has no area.
        If ClientRectangle.Width = 0 OrElse ClientRectangle.Height = 0 Then Return
        ' Vertical mode runs Color1 at the top to Color2 at the bottom of the client area.
        Using b As New LinearGradientBrush(ClientRectangle, _color1, _color2, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(b, ClientRectangle)
        End Using
    End Sub
End Class
