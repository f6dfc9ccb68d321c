' Stand-in for MACTrackBar (EConTech.Windows.MACUI.MACTrackBar): a track bar whose ValueChanged event
' passes the new value. The colour and size settings of the original's drawing are kept only.
Namespace EConTech.Windows.MACUI
    Public Class MACTrackBar
        Inherits TrackBar
        Public Shadows Event ValueChanged(ByVal sender As Object, ByVal value As Decimal)
        Public Property BorderColor As Color
        Public Property IndentHeight As Integer
        Public Property TextTickStyle As TickStyle
        Public Property TickColor As Color
        Public Property TickHeight As Integer
        Public Property TrackerColor As Color
        Public Property TrackerSize As Size
        Public Property TrackLineColor As Color
        Public Property TrackLineHeight As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            AddHandler MyBase.ValueChanged, Sub() RaiseEvent ValueChanged(Me, Value)
        End Sub
    End Class
End Namespace
