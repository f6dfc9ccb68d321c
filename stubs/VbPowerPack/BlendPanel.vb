' Stand-in for VbPowerPack's BlendPanel and BlendFill: a panel that paints a two-colour gradient.
Namespace VbPowerPack
    ' The first four values are those of LinearGradientMode.
    Public Enum BlendStyle
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
        AlternateBackward
        BlendHorizontal = Horizontal
        BlendVertical = Vertical
        BlendForwardDiagonal = ForwardDiagonal
        BlendBackwardDiagonal = BackwardDiagonal
        leftToRight = Horizontal
        topToBottom = Vertical
        leftTopToRightBottom = ForwardDiagonal
        rightTopToLeftBottom = BackwardDiagonal
    End Enum

    Public Class BlendFill
        Private ReadOnly mStyle As BlendStyle
        Private ReadOnly mStart, mFinish As Color

        Public Sub New(ByVal style As BlendStyle, ByVal startColor As Color, ByVal finishColor As Color)
            mStyle = style : mStart = startColor : mFinish = finishColor
        End Sub

        Friend Sub Paint(ByVal g As Graphics, ByVal r As Rectangle)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim alternate As Boolean = mStyle = BlendStyle.AlternateBackward
            Using b As New Drawing2D.LinearGradientBrush(r, mStart, mFinish, CType(If(alternate, BlendStyle.BackwardDiagonal, mStyle), Drawing2D.LinearGradientMode))
                If alternate Then b.SetBlendTriangularShape(0.5F)
                g.FillRectangle(b, r)
            End Using
        End Sub
    End Class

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
            Set(ByVal value As BlendFill)
                mBlend = value
                Invalidate(True)
            End Set
        End Property

        ' The gradient is the background, so transparent child controls show it too.
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If mBlend Is Nothing Then MyBase.OnPaintBackground(e) Else mBlend.Paint(e.Graphics, ClientRectangle)
        End Sub
    End Class
End Namespace
