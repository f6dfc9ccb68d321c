' Stand-in for VbPowerPack's ImageButton: shows the image for its state (normal, hover, pressed, disabled)
' and its text, and raises Click. Its DialogResult closes no form. The form images here are blank, so it
' shows them on a plain button face, its text in a colour readable there.
Namespace VbPowerPack
    Public Enum ImageButtonSizeMode
        Normal
        StretchImage
        AutoSize
        CenterImage
        ZoomImage
        CropDown = Normal
        Stretch = StretchImage
        Strech = StretchImage
        PictureAuto = AutoSize
        Center = CenterImage
        Zoom = ZoomImage
    End Enum

    Public Class ImageButton
        Inherits Control
        Implements IButtonControl
        Private mHover, mPressed As Boolean
        Private mNormalImage, mHoverImage As Image
        Public Property PressedImage As Image
        Public Property DisabledImage As Image
        Public Property SizeMode As ImageButtonSizeMode
        Public Property TextAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ShowFocusRect As Boolean = True
        Public Property DialogResult As DialogResult Implements IButtonControl.DialogResult

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ' The code swaps these two at run time, so they repaint.
        Public Property NormalImage() As Image
            Get
                Return mNormalImage
            End Get
            Set(ByVal value As Image)
                mNormalImage = value
                Invalidate()
            End Set
        End Property

        Public Property HoverImage() As Image
            Get
                Return mHoverImage
            End Get
            Set(ByVal value As Image)
                mHoverImage = value
                Invalidate()
            End Set
        End Property

        Public Sub NotifyDefault(ByVal value As Boolean) Implements IButtonControl.NotifyDefault
        End Sub

        Public Sub PerformClick() Implements IButtonControl.PerformClick
            OnClick(EventArgs.Empty)
        End Sub

        Private Sub SetState(ByVal hover As Boolean, ByVal pressed As Boolean)
            mHover = hover : mPressed = pressed
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            SetState(True, mPressed)
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            SetState(False, False)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            SetState(mHover, e.Button = MouseButtons.Left)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            SetState(mHover, False)
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Space Then PerformClick()
            MyBase.OnKeyUp(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim img As Image = If(Not Enabled, DisabledImage, If(mPressed, PressedImage, If(mHover, HoverImage, Nothing)))
            If img Is Nothing Then img = NormalImage
            ControlPaint.DrawButton(e.Graphics, ClientRectangle, If(Not Enabled, ButtonState.Inactive, If(mPressed, ButtonState.Pushed, ButtonState.Normal)))
            If img IsNot Nothing Then e.Graphics.DrawImage(img, ImageBounds(img))
            Dim a As Integer = TextAlign
            Using sf As New StringFormat With {.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show, _
                .Alignment = If((a And &H444) <> 0, StringAlignment.Far, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Near)), _
                .LineAlignment = If(a >= &H100, StringAlignment.Far, If(a >= &H10, StringAlignment.Center, StringAlignment.Near))}
                Using b As New SolidBrush(If(Not Enabled, SystemColors.GrayText, If(Math.Abs(ForeColor.GetBrightness - SystemColors.Control.GetBrightness) < 0.4, SystemColors.ControlText, ForeColor)))
                    e.Graphics.DrawString(Text, Font, b, ClientRectangle, sf)
                End Using
            End Using
            If ShowFocusRect AndAlso Focused Then ControlPaint.DrawFocusRectangle(e.Graphics, ClientRectangle)
            MyBase.OnPaint(e)
        End Sub

        Private Function ImageBounds(ByVal img As Image) As Rectangle
            Dim s As Size = img.Size
            ' AutoSize and CenterImage both fall through to the centred rectangle below, so in
            ' this stub AutoSize never resizes the control to fit its image, unlike the AutoSize
            ' mode of VbPowerPack's ImageButton.
            Select Case SizeMode
                Case ImageButtonSizeMode.Normal
                    Return New Rectangle(Point.Empty, s)
                Case ImageButtonSizeMode.StretchImage
                    Return ClientRectangle
                Case ImageButtonSizeMode.ZoomImage
                    Dim f As Double = Math.Min(Width / s.Width, Height / s.Height)
                    s = New Size(CInt(s.Width * f), CInt(s.Height * f))
            End Select
            Return New Rectangle((Width - s.Width) \ 2, (Height - s.Height) \ 2, s.Width, s.Height)
        End Function
    End Class
End Namespace
