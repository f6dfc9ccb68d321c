' Stand-in for gsmnustyle3's CMenuItem: a menu item drawn with the icon of its index in the shared image
' list, its text and shortcut, and a separator line under it when asked.
Namespace gsmnustyle3
    Public Class CMenuItem
        Inherits MenuItem
        Public Shared SetImageList As ImageList
        Private ReadOnly mImageIndex As Integer
        Private ReadOnly mSeparator As Boolean

        Public Sub New(ByVal text As String, ByVal onClick As EventHandler, ByVal shortcut As Shortcut, ByVal separator As Boolean)
            Me.New(-1, text, onClick, shortcut, separator)
        End Sub

        Public Sub New(ByVal imageIndex As Integer, ByVal text As String, ByVal onClick As EventHandler, ByVal shortcut As Shortcut, ByVal separator As Boolean)
            MyBase.New(text, onClick, shortcut)
            mImageIndex = imageIndex : mSeparator = separator
            OwnerDraw = True
            ' Handlers rather than overrides: Mono measures an item only when MeasureItem has one.
            AddHandler MeasureItem, AddressOf Measure
            AddHandler DrawItem, AddressOf Draw
        End Sub

        Private ReadOnly Property ShortcutText() As String
            Get
                Return ComponentModel.TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(CType(Shortcut, Keys))
            End Get
        End Property

        Private Sub Measure(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
            e.ItemWidth = 60 + CInt(e.Graphics.MeasureString(Text & ShortcutText, SystemInformation.MenuFont).Width)
            e.ItemHeight = If(mSeparator, 26, 20)
        End Sub

        Private Sub Draw(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            Dim r As New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, 20)
            Dim selected As Boolean = (e.State And DrawItemState.Selected) <> 0
            e.Graphics.FillRectangle(SystemBrushes.Menu, e.Bounds)
            If selected Then e.Graphics.FillRectangle(SystemBrushes.Highlight, r)
            If SetImageList IsNot Nothing AndAlso mImageIndex >= 0 AndAlso mImageIndex < SetImageList.Images.Count Then
                e.Graphics.DrawImage(SetImageList.Images(mImageIndex), r.X + 2, r.Y + 2, 16, 16)
            End If
            If mSeparator Then e.Graphics.DrawLine(SystemPens.ControlDark, r.X + 2, r.Bottom + 3, r.Right - 2, r.Bottom + 3)
            r = New Rectangle(r.X + 24, r.Y, r.Width - 30, r.Height)
            Dim b As Brush = If(selected, SystemBrushes.HighlightText, SystemBrushes.MenuText)
            Using sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show}
                e.Graphics.DrawString(Text, SystemInformation.MenuFont, b, r, sf)
                sf.Alignment = StringAlignment.Far
                e.Graphics.DrawString(ShortcutText, SystemInformation.MenuFont, b, r, sf)
            End Using
        End Sub
    End Class
End Namespace
