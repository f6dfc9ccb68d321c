''' <summary>
''' Captures a form's client area as a bitmap and returns a PrintDocument that draws it on a single
''' page.
''' </summary>
Public Class clsPrintForm


    Private WithEvents m_PrintDocument As Printing.PrintDocument

    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, _
    ByVal nYDest As Integer, _
    ByVal nWidth As Integer, _
    ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Boolean
    Private Const SRCCOPY As Integer = &HCC0020

    Private m_PrintBitmap As Bitmap

    ''' <summary>
    ''' Form is late bound and must expose CreateGraphics and ClientSize. The image is captured now,
    ''' not when the document is printed.
    ''' </summary>
    Public Function PrintForm(ByVal Form As Object) As Object

        m_PrintBitmap = GetFormImage(Form)
        m_PrintDocument = New Printing.PrintDocument

        Return m_PrintDocument

    End Function

    Private Function GetFormImage(ByRef PrintForm As Object) As Bitmap

        ' Make a graphics object for the form.
        Dim frm_gr As Graphics = PrintForm.CreateGraphics()

        ' Make a bitmap.
        Dim bm As New Bitmap(PrintForm.ClientSize.Width, _
            PrintForm.ClientSize.Height, frm_gr)

        ' Draw the form onto the bitmap.
        Dim bm_gr As Graphics = Graphics.FromImage(bm)
        ' GetHdc locks each Graphics until ReleaseHdc, so both handles are released before
        ' returning.
        Dim hdc1 As IntPtr = bm_gr.GetHdc
        Dim hdc2 As IntPtr = frm_gr.GetHdc

        ' BitBlt copies what is on screen, so any part of the form covered by another window
        ' prints as that window.
        BitBlt(hdc1, 0, 0, PrintForm.ClientSize.Width, _
            PrintForm.ClientSize.Height, hdc2, 0, 0, SRCCOPY)

        frm_gr.ReleaseHdc(hdc2)
        bm_gr.ReleaseHdc(hdc1)
        bm_gr.Dispose()
        frm_gr.Dispose()

        Return bm

    End Function

    'Handels the PrintPage Event
    'the PrintPage event is raised for each Page of the PrintDocument component.
    'by handling this event, you can provide custom formatting for each Page of the document as it prints
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage

        Dim X As Integer = e.MarginBounds.X + (e.MarginBounds.Width \ 2)
        Dim Y As Integer = e.MarginBounds.Y + (e.MarginBounds.Height \ 2)
        ' The image is stretched to the margin size without keeping its aspect ratio.
        e.Graphics.DrawImage(m_PrintBitmap, e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Height)

        'Tell the PrintPage Event to Stop requesting Pages from the PrintDocument
        e.HasMorePages = False

    End Sub


End Class
