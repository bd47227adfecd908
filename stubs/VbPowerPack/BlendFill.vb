' Stand-in for the VbPowerPack controls that the forms use: that library can't be had here.

''' <summary>
''' Direction of a BlendFill: Vertical runs from top to bottom, Horizontal from left to right.
''' </summary>
Public Enum BlendStyle
    Vertical
    Horizontal
End Enum

''' <summary>
''' A linear gradient from a start color to a finish color.
''' </summary>
Public Class BlendFill

    Private ReadOnly style As BlendStyle
    Private ReadOnly startColor, finishColor As Color

    Public Sub New(ByVal style As BlendStyle, ByVal startColor As Color, ByVal finishColor As Color)
        Me.style = style
        Me.startColor = startColor
        Me.finishColor = finishColor
    End Sub

    ''' <summary>
    ''' Paints the gradient over the given area; an empty area is left alone.
    ''' </summary>
    Friend Sub Paint(ByVal g As Graphics, ByVal area As Rectangle)
        If area.Width <= 0 OrElse area.Height <= 0 Then Return
        Dim mode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical
        If style = BlendStyle.Horizontal Then mode = Drawing2D.LinearGradientMode.Horizontal
        Using brush As New Drawing2D.LinearGradientBrush(area, startColor, finishColor, mode)
            g.FillRectangle(brush, area)
        End Using
    End Sub

End Class
