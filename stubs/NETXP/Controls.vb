' Stand-in for the NETXP controls (NETXP.Controls): XP-style controls, colour button, balloon help and graph.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace NETXP.Controls
    Public Class XPGroupBox
        Inherits GroupBox
    End Class

    Public Class XPCheckBox
        Inherits CheckBox
    End Class

    Public Class XPButton
        Inherits Button
    End Class

    ' Shows image ImageIndex of ImageList.
    Public Class XPictureBox
        Inherits PictureBox
        Private _list As ImageList, _index As Integer

        Public Property ImageList() As ImageList
            Get
                Return _list
            End Get
            Set(ByVal value As ImageList)
                _list = value
                ShowListImage()
            End Set
        End Property

        Public Property ImageIndex() As Integer
            Get
                Return _index
            End Get
            Set(ByVal value As Integer)
                _index = value
                ShowListImage()
            End Set
        End Property

        Private Sub ShowListImage()
            If _list IsNot Nothing AndAlso _index >= 0 AndAlso _index < _list.Images.Count Then Image = _list.Images(_index)
        End Sub
    End Class

    ' A button showing a colour; a click lets the user pick another.
    Public Class ColorButton
        Inherits Button
        Private _color As Color

        Public Property CenterColor() As Color
            Get
                Return _color
            End Get
            Set(ByVal value As Color)
                _color = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Using d As New ColorDialog
                d.Color = _color
                If d.ShowDialog(Me) = DialogResult.OK Then CenterColor = d.Color
            End Using
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            r.Inflate(-6, -6)
            Using b As New SolidBrush(_color)
                e.Graphics.FillRectangle(b, r)
            End Using
        End Sub
    End Class

    Public Class BalloonHelp
        Inherits ToolTip
        ''' <summary>
        ''' The close options, ShowCloseButton, ControlBox and Icon are stored but never read in
        ''' this stub, which shows a plain ToolTip balloon with only Caption and Content, whereas
        ''' the NETXP balloon acts on them.
        ''' </summary>
        Public Property CloseOnMouseClick As Boolean
        Public Property CloseOnDeactivate As Boolean
        Public Property CloseOnKeyPress As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property ControlBox As Boolean
        Public Property Icon As Icon
        Public Property Caption As String
        Public Property Content As String
        Public Property EnableTimeout As Boolean
        Public Property Timeout As Integer

        Public Sub ShowBalloon(ByVal ctl As Control)
            IsBalloon = True
            ToolTipTitle = Caption
            If EnableTimeout Then Show(Content, ctl, Timeout) Else Show(Content, ctl)
        End Sub
    End Class

    Public Enum GraphType
        HorizontalBarChart
        Lines
        LineChart
    End Enum

    Public Class GraphItem
        Inherits Component
        Public Property AxisLabel As String
        Public Property Value As Single
        Public Property X As Single
        Public Property Y As Single
        Public Property ShowValueOnTop As Boolean
        Public Property BarColor As Color
        Public Property GradientTop As Color
        Public Property GradientBottom As Color

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    ' Draws its items as horizontal bars (Value) or as a line through the points (X, Y) within fMin..fMax.
    Public Class Graph
        Inherits Control
        Public ReadOnly Property GraphItems As New List(Of GraphItem)
        Public Property Type As GraphType
        Public Property Is3D As Boolean
        Public Property XAxisLabel As String
        Public Property YAxisLabel As String
        Public Property AxisLabelFont As Font
        Public Property HeaderFont As Font
        Public Property HeaderColor As Color = Color.Black
        Public Property XAxisColor As Color = Color.Black
        Public Property YAxisColor As Color = Color.Black
        Public Property LineColor As Color
        Public Property LineThickness As Integer = 1
        ' Also draw the line of best fit.
        Public Property LOBF As Boolean
        Public Property LOBFColor As Color = Color.Black
        Public Property fMinX As Single
        Public Property fMaxX As Single = 100
        Public Property fMinY As Single
        Public Property fMaxY As Single = 100

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics, f As Font = If(AxisLabelFont, Font), hf As Font = If(HeaderFont, Font)
            Using hb As New SolidBrush(HeaderColor)
                g.DrawString(Text, hf, hb, 10, 5)
            End Using
            Dim p As Rectangle = Rectangle.FromLTRB(80, 15 + hf.Height * 2, Width - 80, Height - 15 - f.Height * 3)
            Using xp As New Pen(XAxisColor), yp As New Pen(YAxisColor)
                g.DrawLine(xp, p.Left, p.Bottom, p.Right, p.Bottom)
                g.DrawLine(yp, p.Left, p.Top, p.Left, p.Bottom)
            End Using
            g.DrawString(XAxisLabel, f, Brushes.Black, p.Left + p.Width \ 2, p.Bottom + f.Height * 2)
            g.DrawString(YAxisLabel, f, Brushes.Black, 5, p.Top - f.Height * 2)
            Dim n As Integer = GraphItems.Count
            If n = 0 OrElse p.Width < 10 OrElse p.Height < 10 Then Return
            If Type = GraphType.HorizontalBarChart Then
                Dim max As Single = 0, h As Integer = p.Height \ n
                For Each i As GraphItem In GraphItems
                    max = Math.Max(max, i.Value)
                Next
                For k As Integer = 0 To n - 1
                    Dim i As GraphItem = GraphItems(k)
                    Dim r As New Rectangle(p.Left + 1, p.Top + k * h + h \ 6, CInt(If(max > 0, p.Width * Math.Max(0, i.Value) / max, 0)), h * 2 \ 3)
                    g.DrawString(i.AxisLabel, f, Brushes.Black, 5, r.Top)
                    If r.Width > 0 Then
                        Using b As New LinearGradientBrush(r, i.GradientTop, i.GradientBottom, LinearGradientMode.Vertical), bp As New Pen(i.BarColor)
                            g.FillRectangle(b, r)
                            g.DrawRectangle(bp, r)
                        End Using
                    End If
                    If i.ShowValueOnTop Then g.DrawString(i.Value.ToString("0.##"), f, Brushes.Black, Math.Min(r.Right + 3, p.Right - 30), r.Top)
                Next
            Else
                Dim pts(n - 1) As PointF, sx, sy, sxy, sxx As Single, every As Integer = 1 + n * 70 \ p.Width
                Dim dx As Single = If(fMaxX = fMinX, 1, fMaxX - fMinX), dy As Single = If(fMaxY = fMinY, 1, fMaxY - fMinY)
                For k As Integer = 0 To n - 1
                    Dim i As GraphItem = GraphItems(k)
                    pts(k) = New PointF(p.Left + (i.X - fMinX) / dx * p.Width, p.Bottom - (i.Y - fMinY) / dy * p.Height)
                    sx += i.X : sy += i.Y : sxy += i.X * i.Y : sxx += i.X * i.X
                    g.FillEllipse(Brushes.Black, pts(k).X - 2, pts(k).Y - 2, 5, 5)
                    If k Mod every = 0 Then g.DrawString(i.AxisLabel, f, Brushes.Black, pts(k).X - 10, p.Bottom + 3)
                    If i.ShowValueOnTop Then g.DrawString(i.Y.ToString("0.##"), f, Brushes.Black, pts(k).X - 10, pts(k).Y - f.Height - 3)
                Next
                Using lp As New Pen(If(LineColor.IsEmpty, GraphItems(0).BarColor, LineColor), LineThickness)
                    If n > 1 Then g.DrawLines(lp, pts)
                End Using
                If LOBF AndAlso n > 1 AndAlso n * sxx <> sx * sx Then
                    Dim m As Single = (n * sxy - sx * sy) / (n * sxx - sx * sx), c As Single = (sy - m * sx) / n
                    Using bp As New Pen(LOBFColor)
                        g.DrawLine(bp, pts(0).X, p.Bottom - (m * GraphItems(0).X + c - fMinY) / dy * p.Height, pts(n - 1).X, p.Bottom - (m * GraphItems(n - 1).X + c - fMinY) / dy * p.Height)
                    End Using
                End If
            End If
        End Sub
    End Class
End Namespace
