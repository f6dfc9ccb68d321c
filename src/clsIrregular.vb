''' <summary>
''' Shapes a form to the opaque pixels of a bitmap. The Apply calls take the caller's
''' BackgroundImage and Region ByRef, which is how those properties get set.
''' </summary>
Public Class clsIrregular
    Private ScannedBitmap As Bitmap
    Private ScannedRegion As Region

    Public Sub ScanBitmap(ByVal FileName As String)
        Dim x, y, StartX As Integer
        ' Read through a stream: the callers' paths use "\", which only managed file access maps on Mono.
        ScannedBitmap = New Bitmap(IO.File.OpenRead(FileName))
        ScannedRegion = New Region(Rectangle.Empty)
        ' Each run of opaque pixels on a row is added as a one-pixel-high rectangle.
        For y = 0 To ScannedBitmap.Height - 1
            StartX = -1
            For x = 0 To ScannedBitmap.Width
                If x < ScannedBitmap.Width AndAlso ScannedBitmap.GetPixel(x, y).A > 0 Then
                    If StartX < 0 Then StartX = x
                ElseIf StartX >= 0 Then
                    ScannedRegion.Union(New Rectangle(StartX, y, x - StartX, 1))
                    StartX = -1
                End If
            Next
        Next
    End Sub

    Public Sub SetFormToScannedBitmapSize(ByVal frm As Form)
        frm.Size = ScannedBitmap.Size
    End Sub

    Public Sub ApplyScannedBitmap(ByRef img As Image)
        img = ScannedBitmap
    End Sub

    Public Sub ApplyScannedBitmapRegion(ByRef rgn As Region)
        rgn = ScannedRegion
    End Sub
End Class
