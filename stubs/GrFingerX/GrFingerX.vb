' Stand-in for the GrFingerX fingerprint reader control (AxGrFingerXLib), which cannot be had. There is
' no sensor: AcquireImage (or a click on the control, which asks for a file) hands it an image file, for
' which it raises SensorPlug (the first time), FingerDown, ImageAcquired and FingerUp. A template is the
' image's grey levels scaled down to 32 x 32; two templates are compared by their correlation r, with
' the score 250 * r^4 matching from the threshold given to SetIdentifyParameters.
' Return codes: -1 not initialized, -2 no image, -3 no template.
Namespace AxGrFingerXLib
    Public Class AxGrFingerXCtrl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Event SensorUnplug(ByVal sender As Object, ByVal e As _IGrFingerXCtrlEvents_SensorUnplugEvent)
        Public Event SensorPlug(ByVal sender As Object, ByVal e As _IGrFingerXCtrlEvents_SensorPlugEvent)
        Public Event ImageAcquired(ByVal sender As Object, ByVal e As _IGrFingerXCtrlEvents_ImageAcquiredEvent)
        Public Event FingerUp(ByVal sender As Object, ByVal e As _IGrFingerXCtrlEvents_FingerUpEvent)
        Public Event FingerDown(ByVal sender As Object, ByVal e As _IGrFingerXCtrlEvents_FingerDownEvent)
        Public OcxState As AxHost.State, ContainingControl As ContainerControl
        Private Const Sensor As String = "File", Side As Integer = 32, Hidden As Integer = &H1FFFFFFF
        Private threshold As Integer = 25, mark As Integer = &HFF, matchMark As Integer = &HFF00
        Private started, plugged, capturing As Boolean

        Public Function Initialize() As Integer
            started = True
            Return 0
        End Function

        Public Sub Finish()
            started = False : plugged = False : capturing = False
        End Sub

        ''' <summary>
        ''' rotationMax and context have no effect; only the threshold that Verify compares its
        ''' score with is kept. The library's call also sets the rotation tolerance for that
        ''' context.
        ''' </summary>
        Public Sub SetIdentifyParameters(ByVal threshold As Integer, ByVal rotationMax As Integer, ByVal context As Integer)
            Me.threshold = threshold
        End Sub

        ''' <summary>
        ''' Only the two minutiae colours are kept, and segments and directions are never drawn. The
        ''' library draws them in the colours given here.
        ''' </summary>
        Public Sub SetBiometricDisplayColors(ByVal minutiae As Integer, ByVal minutiaeMatch As Integer, ByVal segments As Integer, ByVal segmentsMatch As Integer, ByVal directions As Integer, ByVal directionsMatch As Integer)
            mark = minutiae : matchMark = minutiaeMatch
        End Sub

        ''' <summary>
        ''' idSensor is ignored, so one capture flag serves every sensor name. The library starts
        ''' capture only on the sensor named.
        ''' </summary>
        Public Sub CapStartCapture(ByVal idSensor As String)
            capturing = True
        End Sub

        Public Sub CapStopCapture(ByVal idSensor As String)
            capturing = False
        End Sub

        Public Sub AcquireImage(ByVal fileName As String)
            If Not started Then Exit Sub
            If Not plugged Then
                plugged = True
                RaiseEvent SensorPlug(Me, New _IGrFingerXCtrlEvents_SensorPlugEvent With {.idSensor = Sensor})
            End If
            If Not capturing Then Exit Sub
            Dim img As Bitmap
            Using f As New Bitmap(fileName)
                img = New Bitmap(f)
                img.SetResolution(f.HorizontalResolution, f.VerticalResolution)
            End Using
            RaiseEvent FingerDown(Me, New _IGrFingerXCtrlEvents_FingerDownEvent With {.idSensor = Sensor})
            RaiseEvent ImageAcquired(Me, New _IGrFingerXCtrlEvents_ImageAcquiredEvent With {.idSensor = Sensor, .width = img.Width, .height = img.Height, .res = CInt(img.HorizontalResolution), .rawImage = img})
            RaiseEvent FingerUp(Me, New _IGrFingerXCtrlEvents_FingerUpEvent With {.idSensor = Sensor})
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using dlg As New OpenFileDialog
                If dlg.ShowDialog = DialogResult.OK Then AcquireImage(dlg.FileName)
            End Using
        End Sub

        ' Returns the quality 0 (bad) to 2 (high) from the spread of the grey levels, or an error code.
        Public Function ExtractTemplate(ByVal img As Object, ByRef template As Byte()) As Integer
            template = Nothing
            If Not started Then Return -1
            If Not TypeOf img Is Image Then Return -2
            Dim t(Side * Side - 1) As Byte, sum, squares As Double
            Using small As New Bitmap(Side, Side), g As Graphics = Graphics.FromImage(small)
                g.Clear(Color.White)
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                g.DrawImage(CType(img, Image), 0, 0, Side, Side)
                For i As Integer = 0 To t.Length - 1
                    Dim c As Color = small.GetPixel(i Mod Side, i \ Side)
                    t(i) = CByte((CInt(c.R) + c.G + c.B) \ 3)
                    sum += t(i) : squares += CDbl(t(i)) * t(i)
                Next
            End Using
            template = t
            Dim spread As Double = Math.Sqrt(Math.Max(0, squares / t.Length - (sum / t.Length) ^ 2))
            Return If(spread < 8, 0, If(spread < 24, 1, 2))
        End Function

        ' Returns 1 on a match, 0 if not, or an error code; score is 0 to 250.
        Public Function Verify(ByVal template1 As Byte(), ByVal template2 As Byte(), ByRef score As Integer) As Integer
            score = 0
            If Not started Then Return -1
            If template1 Is Nothing OrElse template2 Is Nothing Then Return -3
            Dim m1, m2, s12, s11, s22 As Double, n As Integer = Side * Side
            For i As Integer = 0 To n - 1
                m1 += template1(i) / n : m2 += template2(i) / n
            Next
            For i As Integer = 0 To n - 1
                s12 += (template1(i) - m1) * (template2(i) - m2)
                s11 += (template1(i) - m1) ^ 2 : s22 += (template2(i) - m2) ^ 2
            Next
            If s11 > 0 And s22 > 0 Then score = CInt(250 * Math.Max(0, s12 / Math.Sqrt(s11 * s22)) ^ 4)
            Return If(score >= threshold, 1, 0)
        End Function

        ' The image, with a dot in the mark colour (matched: the match colour) on each template cell
        ' darker than the template's mean.
        Public Function BiometricDisplay(ByVal img As Object, ByVal template As Byte(), ByVal matched As Boolean) As Image
            Dim bmp As New Bitmap(CType(img, Image)), colour As Integer = If(matched, matchMark, mark)
            If template Is Nothing OrElse colour = Hidden Then Return bmp
            Dim mean As Double
            For Each v As Byte In template
                mean += v / template.Length
            Next
            Using g As Graphics = Graphics.FromImage(bmp), b As New SolidBrush(ColorTranslator.FromWin32(colour))
                For i As Integer = 0 To Side * Side - 1
                    If template(i) < mean Then g.FillEllipse(b, CSng((i Mod Side + 0.5) * bmp.Width / Side - 2), CSng((i \ Side + 0.5) * bmp.Height / Side - 2), 4, 4)
                Next
            End Using
            Return bmp
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SensorEvent
        Public idSensor As String
    End Class
    Public Class _IGrFingerXCtrlEvents_SensorPlugEvent : Inherits SensorEvent : End Class
    Public Class _IGrFingerXCtrlEvents_SensorUnplugEvent : Inherits SensorEvent : End Class
    Public Class _IGrFingerXCtrlEvents_FingerDownEvent : Inherits SensorEvent : End Class
    Public Class _IGrFingerXCtrlEvents_FingerUpEvent : Inherits SensorEvent : End Class
    Public Class _IGrFingerXCtrlEvents_ImageAcquiredEvent : Inherits SensorEvent
        Public width, height, res As Integer, rawImage As Object
    End Class
End Namespace
