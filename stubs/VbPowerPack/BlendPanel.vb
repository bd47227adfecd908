' Stand-in for the VbPowerPack controls that the forms use: that library can't be had here.

''' <summary>
''' A panel whose background is a BlendFill; transparent controls on it show it through.
''' </summary>
Public Class BlendPanel
    Inherits Panel

    Private mBlend As BlendFill

    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Blend() As BlendFill
        Get
            Return mBlend
        End Get
        Set(ByVal Value As BlendFill)
            mBlend = Value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If mBlend Is Nothing Then
            MyBase.OnPaintBackground(e)
        Else
            mBlend.Paint(e.Graphics, ClientRectangle)
        End If
    End Sub

End Class
