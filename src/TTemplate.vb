''' <summary>
''' Pairs a 10001-byte buffer with a separately stored used length.
''' </summary>
Public Class TTemplate
    Public tpt() As Byte = New Byte(10000) {}
    Public Size As Long
End Class
