' Stand-in for the GSM modem SMS controls ASmsCtrl (GsmIn, GsmOut), which cannot be had. A modem is a
' folder: Device names one in the SMS folder beside the program (the data folder), or is a full path.
' Send writes each message as a text file (number on the first line, then the text) to the device's
' Outbox; Receive reads the *.txt files of its Inbox the same way. The licence check stays: Activate
' accepts no key, and until a test calls MarkActivatedForTests (False undoes it), Send and Receive fail
' (error 30001).
Imports System.IO
Namespace ASmsCtrl
    Public MustInherit Class GsmModem
        Private Shared Activated As Boolean
        Public Device, LogFile, MessageData As String
        Public DeviceSpeed, LastError As Integer

        Public Shared Sub MarkActivatedForTests(Optional ByVal state As Boolean = True)
            Activated = state
        End Sub

        Public Sub Activate(ByVal key As String)
            LastError = 30001
        End Sub

        Public Sub EnterPin(ByVal pin As String)
        End Sub

        Public Function GetDeviceCount() As Integer
            Return Devices.Length
        End Function

        Public Function GetDevice(ByVal index As Integer) As String
            Return Path.GetFileName(Devices(index))
        End Function

        Private Shared Function Devices() As String()
            Dim root As String = Path.Combine(Application.StartupPath, "SMS")
            Dim found As String() = If(Directory.Exists(root), Directory.GetDirectories(root), New String() {})
            Array.Sort(found)
            Return found
        End Function

        ' The path of the device's box folder, or Nothing (LastError set) if the modem cannot be used.
        Protected Function Box(ByVal name As String) As String
            Dim dir As String = Path.Combine(Path.Combine(Application.StartupPath, "SMS"), Device & "")
            LastError = If(Not Activated, 30001, If(Device <> "" AndAlso Directory.Exists(dir), 0, 11201))
            Return If(LastError = 0, Path.Combine(dir, name), Nothing)
        End Function

        ' Code 0 (the callers pass False) describes the last error.
        Public Function GetErrorDescription(ByVal code As Integer) As String
            Select Case If(code = 0, LastError, code)
                Case 0 : Return "Success"
                Case 11201 : Return "Cannot find specified devicename"
                Case 11301 : Return "No more messages"
                Case 30001 : Return "Not activated: no valid licence key"
            End Select
            Return "Unknown error"
        End Function
    End Class

    Public Class GsmOut
        Inherits GsmModem
        Public MessageRecipient As String

        Public Sub Send()
            Dim dir As String = Box("Outbox")
            If dir Is Nothing Then Exit Sub
            Directory.CreateDirectory(dir)
            File.WriteAllText(Path.Combine(dir, Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".txt"), MessageRecipient & vbCrLf & MessageData)
        End Sub
    End Class

    Public Class GsmOutClass
        Inherits GsmOut
    End Class

    Public Class GsmIn
        Inherits GsmModem
        Public Storage, DeleteAfterReceive As Integer
        Public MessageSender, MessageTime As String
        Private Messages As String() = {}, Current As Integer

        Public Sub Receive()
            Dim dir As String = Box("Inbox")
            Messages = If(dir IsNot Nothing AndAlso Directory.Exists(dir), Directory.GetFiles(dir, "*.txt"), New String() {})
            Array.Sort(Messages)
        End Sub

        Public Sub GetFirstMessage()
            Current = 0
            ReadMessage()
        End Sub

        Public Sub GetNextMessage()
            Current += 1
            ReadMessage()
        End Sub

        Private Sub ReadMessage()
            If Current >= Messages.Length Then LastError = 11301 : Exit Sub
            Dim f As String = Messages(Current), t As String = File.ReadAllText(f) & vbLf
            Dim n As Integer = t.IndexOf(vbLf)
            MessageSender = t.Substring(0, n).TrimEnd(ChrW(13))
            MessageData = t.Substring(n + 1, t.Length - n - 2)
            MessageTime = File.GetLastWriteTime(f).ToString("yyyy-MM-dd HH:mm:ss")
            If DeleteAfterReceive <> 0 Then File.Delete(f)
            LastError = 0
        End Sub
    End Class

    Public Class GsmInClass
        Inherits GsmIn
    End Class
End Namespace
