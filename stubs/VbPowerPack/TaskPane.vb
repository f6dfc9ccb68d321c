' Stand-in for VbPowerPack's TaskPane and TaskFrame: a scrolling pane stacking its visible frames from the
' top in their order, as wide as the pane, each a panel under a caption strip (blend, image, text).
Namespace VbPowerPack
    Public Enum TaskFrameCornerStyle
        Square
    End Enum

    Public Class TaskPane
        Inherits Panel
        Public Property CornerStyle As TaskFrameCornerStyle

        ' Lays out again when a frame is added, shown, hidden or resized.
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ' Mono counts a shown scroll bar in the client area.
            Dim y As Integer = 12, w As Integer = ClientSize.Width - 24 - If(VerticalScroll.Visible, SystemInformation.VerticalScrollBarWidth, 0)
            For Each c As Control In Controls
                If c.Visible Then
                    c.SetBounds(12 + AutoScrollPosition.X, y + AutoScrollPosition.Y, w, c.Height)
                    y += c.Height + 12
                End If
            Next
        End Sub
    End Class

    Public Class TaskFrame
        Inherits Panel
        Public Property CaptionBlend As BlendFill
        Public Property CaptionHighlightColor As Color = SystemColors.ActiveCaption
        Public Property Image As Image

        Public Sub New()
            Padding = New Padding(0, 25, 0, 0)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width, Padding.Top)
            If CaptionBlend IsNot Nothing Then CaptionBlend.Paint(e.Graphics, r)
            If Image IsNot Nothing Then e.Graphics.DrawImage(Image, 2, 2, r.Height - 4, r.Height - 4)
            r.X = r.Height
            TextRenderer.DrawText(e.Graphics, Text, Font, r, CaptionHighlightColor, TextFormatFlags.VerticalCenter)
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
