''' <summary>
''' Pulls received text messages off a GSM device and copies each one into the
''' VJ_SMS_RECEIVED_HISTORY table, reporting the outcome through events. StartGSMRead reads device
''' settings from the config file beside the executable and creates a new GsmIn object, then
''' configures the device, opens the inbox and walks the messages in order. ConnectionString must be
''' set before the call. Failures are raised as GeneralError events rather than thrown.
''' </summary>
Public Class clsSMSing_Receive

    Event SMSError(ByVal ErrorNum As Integer, ByVal ErrorDesc As String)
    Event ThreadAborted()

    ''' <summary>
    ''' Opened only when the inbox opens without error, and closed again in the Finally block of
    ''' ReceiveMessages.
    ''' </summary>
    Dim SMSDBconn As New Data.OleDb.OleDbConnection

    Public ConnectionString As String
    Public User As String

    'Variables To Hold GSM Settings
    Private GSMDevice As String
    Private GSMSpeed As String
    Private GSMLogFile As String
    Private GSMPin As String
    Private GSMMessageStore As Integer
    Private GSMEnablePin As Boolean
    Private GSMDeleteMode As Boolean

    'Objects
    Public objGsmIn As ASmsCtrl.GsmIn

    Event GSMReadComlpete()
    Event SMSsFound(ByVal NoOfSMS As Integer)
    Event GeneralError(ByVal ErrorDesc As String, ByVal ErrorSource As String, ByVal ErrorLocation As String)
    Event SMSSent(ByVal SMSID As Integer, ByVal NoOfSMSs As Integer)

    Private Sub LoadGSMSettings()
        Try
            'Create GSM Object

            objGsmIn = New ASmsCtrl.GsmIn

            Dim xmlUsr As New clsConfigSettingClass
            With xmlUsr
                'Set The Document
                .DocumentName = Application.StartupPath & "\Video_Junky.config"

                GSMDevice = .MyGet("InGSM")
                GSMSpeed = .MyGet("InSpeed")
                GSMLogFile = .MyGet("InLogFile")
                GSMPin = .MyGet("InPIN")
                ' MyGet's result is converted implicitly to Boolean and Integer here. A value that
                ' cannot convert throws and stops loading at that point, so later settings keep
                ' their earlier values.
                GSMEnablePin = .MyGet("InPinEnabled")
                GSMMessageStore = .MyGet("InMsgStore")
                GSMDeleteMode = .MyGet("InDeleteMode")

            End With
        Catch ex As Exception
            RaiseEvent GeneralError(ex.Message.ToString, ex.Source.ToString, "Loading Settings")
        End Try
    End Sub

    Public Sub StartGSMRead()
        Try
            'Load Settings
            LoadGSMSettings()

            ' Runs even if loading the settings failed, because LoadGSMSettings handles its own
            ' exceptions, so any resulting error surfaces from ReceiveMessages instead.
            ReceiveMessages()

        Catch ex As Exception
            RaiseEvent GeneralError(ex.Message.ToString, ex.Source.ToString, "Starting Read SMS Thread")
        End Try
    End Sub

    Private Sub ReceiveMessages()
        Try

            Dim MessageCount As Integer
            Dim Sql As String
            Dim cmd As Data.OleDb.OleDbCommand
            Dim Affected As Integer

            'Configure GSMIn
            objGsmIn.Activate("XXXXX-XXXXX-XXXXX")
            objGsmIn.Device = GSMDevice
            objGsmIn.LogFile = GSMLogFile
            ' The word Default maps to speed 0. Any other text must parse as an integer, or the
            ' exception ends the read.
            If GSMSpeed = "Default" Then
                objGsmIn.DeviceSpeed = 0
            Else
                objGsmIn.DeviceSpeed = Int32.Parse(GSMSpeed)
            End If
            objGsmIn.Storage = GSMMessageStore
            'EnterPin if needed ...
            If GSMEnablePin Then
                objGsmIn.EnterPin(GSMPin.ToString)
            End If
            If GSMDeleteMode Then
                objGsmIn.DeleteAfterReceive = 1
            End If

            'Open The Inbox To Read Messages
            objGsmIn.Receive()

            'Check For An Error
            If objGsmIn.LastError = 0 Then 'we do have a message

                SMSDBconn.ConnectionString = ConnectionString
                SMSDBconn.Open()

                'Get First Message
                objGsmIn.GetFirstMessage()

                'Step 1: Loop Through Messages in Folder
                While (objGsmIn.LastError = 0)

                    'Read Messages And Store Them In AccessDB

                    Sql = "INSERT INTO VJ_SMS_RECEIVED_HISTORY (Sender, SentAt, Message) " & _
                        " VALUES (?, ?, ?)"

                    ' OleDb binds the ? markers by position, not by name, so the three parameters
                    ' must be added in column order. A missing sender or message text is stored as
                    ' an empty string.
                    cmd = New Data.OleDb.OleDbCommand(Sql, SMSDBconn)
                    cmd.Parameters.AddWithValue("Sender", If(objGsmIn.MessageSender, ""))
                    cmd.Parameters.AddWithValue("SentAt", CStr(objGsmIn.MessageTime & ""))
                    cmd.Parameters.AddWithValue("Message", If(objGsmIn.MessageData, ""))
                    Affected = cmd.ExecuteNonQuery()

                    'Increment Message Count
                    MessageCount = MessageCount + 1

                    'Search for next
                    objGsmIn.GetNextMessage()

                End While

                SMSDBconn.Close()

                ' The loop stops on the first non-zero LastError, which covers both running out of
                ' messages and a read failure. MessageCount counts only rows actually inserted and
                ' can be zero.
                RaiseEvent SMSsFound(MessageCount)

            Else
                'Error connecting
                RaiseEvent GeneralError("ERROR " & objGsmIn.LastError & " (" & objGsmIn.GetErrorDescription(objGsmIn.LastError) & ")", "Receiving SMSs", "Receiving SMSs")
            End If

            ' Raised after a successful read or a device error, but skipped when an exception
            ' jumps to the Catch block.
            RaiseEvent GSMReadComlpete()

        Catch ex As Exception
            RaiseEvent GeneralError(ex.Message.ToString, ex.Source.ToString, "Tranfering Sim SMSs to Database")
        Finally
            SMSDBconn.Close()
        End Try
    End Sub

End Class
