' Stand-in for the VbPowerPack controls that the forms use: that library can't be had here.

Public Enum NotificationShowStyle
    ExpandAndContract
End Enum

''' <summary>
''' Shows short messages in a small borderless window at the bottom right of the screen, which
''' expands open, stays for DefaultTimeout milliseconds, then contracts and closes.
''' </summary>
Public Class NotificationWindow
    Inherits System.ComponentModel.Component

    Private Const WindowWidth As Integer = 260, WindowHeight As Integer = 90, StepHeight As Integer = 10

    Public Property Blend As BlendFill
    Public Property DefaultText As String
    Public Property DefaultTimeout As Integer
    Public Property Font As Font
    Public Property ForeColor As Color
    Public Property RightToLeft As RightToLeft
    Public Property ShowStyle As NotificationShowStyle
    Public Property CornerImage As Image

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>
    ''' Shows the text with the corner image, painted with the blend, and returns the window.
    ''' </summary>
    Public Function Notify(ByVal text As String) As Form
        Dim frm As New Form
        frm.Text = text
        frm.FormBorderStyle = FormBorderStyle.None
        frm.TopMost = True
        frm.ShowInTaskbar = False
        frm.StartPosition = FormStartPosition.Manual
        frm.Font = Font
        frm.ForeColor = ForeColor
        frm.RightToLeft = RightToLeft
        Dim image As Image = CornerImage, fill As BlendFill = Blend
        AddHandler frm.Paint,
            Sub(sender As Object, e As PaintEventArgs)
                Dim area As Rectangle = frm.ClientRectangle
                If fill IsNot Nothing Then fill.Paint(e.Graphics, area)
                Dim textArea As New Rectangle(8, 8, area.Width - 16, WindowHeight - 16)
                If image IsNot Nothing Then
                    e.Graphics.DrawImage(image, 8, 8)
                    textArea = New Rectangle(image.Width + 16, 8, area.Width - image.Width - 24, WindowHeight - 16)
                End If
                Dim format As New StringFormat
                If frm.RightToLeft = RightToLeft.Yes Then format.FormatFlags = StringFormatFlags.DirectionRightToLeft
                Using brush As New SolidBrush(frm.ForeColor)
                    e.Graphics.DrawString(text, frm.Font, brush, textArea, format)
                End Using
            End Sub

        ' Grows from the bottom edge of the working area, waits, then shrinks and closes.
        Dim workingArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        Dim height As Integer = StepHeight, growth As Integer = StepHeight, openedAt As Integer
        Dim timer As New Timer
        timer.Interval = 20
        AddHandler timer.Tick,
            Sub()
                If growth = 0 AndAlso Environment.TickCount - openedAt >= DefaultTimeout Then growth = -StepHeight
                height = Math.Min(WindowHeight, height + growth)
                If height <= 0 OrElse frm.IsDisposed Then
                    timer.Dispose()
                    frm.Dispose()
                    Return
                End If
                If height = WindowHeight AndAlso growth > 0 Then
                    growth = 0
                    openedAt = Environment.TickCount
                End If
                frm.Bounds = New Rectangle(workingArea.Right - WindowWidth, workingArea.Bottom - height, WindowWidth, height)
                frm.Invalidate()
            End Sub
        frm.Bounds = New Rectangle(workingArea.Right - WindowWidth, workingArea.Bottom - height, WindowWidth, height)
        frm.Show()
        timer.Start()
        Return frm
    End Function

End Class
