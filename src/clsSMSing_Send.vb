' Sends every message queued in a ListView through a GSM device and records each successful send
' in a database table. SendSMSs loads device settings, opens the shared connection and calls
' SendMessage per row; SendMessage builds a fresh GsmOut, sends, checks AnyGsmOutErrors and
' inserts a row. Outcomes are reported only through events, never thrown, so callers must handle
' GeneralError, SMSError and ThreadAborted. ConnectionString and User must be set before SendSMSs.
Imports System.Data.OleDb
Imports ASmsCtrl

Public Class clsSMSing_Send

    Public ConnectionString As String
    Public User As String
    Private SMSDBconn As New OleDb.OleDbConnection
    ''' <summary>
    ''' Shared between SendMessage and AnyGsmOutErrors; replaced with a new instance for each
    ''' message.
    ''' </summary>
    Dim GsmOut As GsmOut

    Private GSMDevice As String
    Private GSMLogFile As String
    Private GSMPin As String
    Private GSMSpeed As String
    Private GSMEnablePin As Boolean

    ''' <summary>
    ''' Per row, Text is used as both message index and customer reference, SubItems(1) as
    ''' recipient, SubItems(2) as cell number and SubItems(3) as message text.
    ''' </summary>
    Public lstView_SMSQueu As New ListView


    'SMS Sent Event
    Public Event SMSSent(ByVal SMSID As Integer, ByVal NoOfSMSs As Integer)
    Public Event SMSSentComplete()
    Public Event GeneralError(ByVal ErrorDesc As String, ByVal ErrorSource As String, ByVal ErrorLocation As String)
    Public Event ThreadAborted()
    Public Event SMSError(ByVal ErrorNum As Integer, ByVal ErrorDesc As String)

    ''' <summary>
    ''' On a failure the error is raised as an event, and settings read before the failure keep
    ''' their new values.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Dim xmlSetting As New clsConfigSettingClass
            xmlSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"
            With xmlSetting
                GSMDevice = .MyGet("OutGSM")
                GSMSpeed = .MyGet("OutSpeed")
                GSMLogFile = .MyGet("OutLogFile")
                GSMPin = .MyGet("OutPIN")
                ' The stored value is converted implicitly to Boolean, so a value that does not
                ' convert throws into the catch below.
                GSMEnablePin = .MyGet("OutPinEnabled")
            End With
        Catch Ex As Exception
            RaiseEvent GeneralError(Ex.Message.ToString, Ex.Source.ToString, "Loading Settings")
        End Try
    End Sub

    Public Sub SendSMSs()
        Try
            Dim counter As Integer
            If Me.lstView_SMSQueu.Items.Count = 0 Then
                RaiseEvent GeneralError("The sms queu does not contain any messages.", "Message Queu", "Start Sending SMSs")
                Exit Sub
            Else
                If Me.lstView_SMSQueu.Items.Count > 0 Then
                    LoadSettings()
                    SMSDBconn.ConnectionString = ConnectionString
                    SMSDBconn.Open()
                    For counter = 0 To Me.lstView_SMSQueu.Items.Count - 1
                        SendMessage(Me.lstView_SMSQueu.Items(counter).SubItems(3).Text, Me.lstView_SMSQueu.Items(counter).SubItems(2).Text, Me.lstView_SMSQueu.Items(counter).Text, Me.lstView_SMSQueu.Items(counter).Text, User, Me.lstView_SMSQueu.Items(counter).SubItems(1).Text)
                    Next

                    RaiseEvent SMSSentComplete()
                    SMSDBconn.Close()
                End If
            End If
        Catch Ex As Exception
            ' An aborted thread is recognised only by its exception message text and raises no
            ' GeneralError.
            If Ex.Message.ToString = "Thread was being aborted." Then
                RaiseEvent ThreadAborted()
            Else
                RaiseEvent GeneralError(Ex.Message.ToString, Ex.Source.ToString, "Sending SMSs")
                RaiseEvent ThreadAborted()
            End If
        Finally
            SMSDBconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' LastError 0 or 23140, or a code described as Success, counts as no error; otherwise SMSError
    ''' is raised and True returned, else the function falls through returning False.
    ''' </summary>
    Private Function AnyGsmOutErrors() As Boolean
        If (GsmOut.LastError <> 0 And GsmOut.LastError <> 23140) And GsmOut.GetErrorDescription(GsmOut.LastError) <> "Success" Then
            RaiseEvent SMSError(GsmOut.LastError, GsmOut.GetErrorDescription(GsmOut.LastError))
            Return True
        End If
    End Function
    Private Sub SendMessage(ByVal Message As String, ByVal CellNumber As String, ByVal MsgIndex As Integer, ByVal CustNo As String, ByVal SentBy As String, ByVal Recipient As String)
        Try
            GsmOut = New GsmOutClass
            GsmOut.Activate("YOUR-ASMSCTRL-LICENSE-KEY")
            If Me.GSMEnablePin = True Then
                GsmOut.EnterPin(GSMPin)
            End If
            GsmOut.Device = GSMDevice
            GsmOut.LogFile = GSMLogFile
            GsmOut.MessageRecipient = CellNumber
            GsmOut.MessageData = Message
            GsmOut.Send()
            If Not AnyGsmOutErrors() Then
                ' OleDb binds ? placeholders by position, not name, so the AddWithValue calls must
                ' stay in column order.
                Dim mycommand As String = "INSERT INTO VJ_SMS_SENT_MESSAGES (Sent_Address, Message, SentBy,Cust_Ref,Recipient) " & _
                 " VALUES (?, ?, ?, ?, ?)"
                Dim tempCmd As New OleDb.OleDbCommand(mycommand, SMSDBconn)
                tempCmd.Parameters.AddWithValue("@Sent_Address", CellNumber)
                tempCmd.Parameters.AddWithValue("@Message", Message)
                tempCmd.Parameters.AddWithValue("@SentBy", SentBy)
                tempCmd.Parameters.AddWithValue("@Cust_Ref", CustNo)
                tempCmd.Parameters.AddWithValue("@Recipient", Recipient)
                Dim retVal As Int16 = tempCmd.ExecuteNonQuery()
                RaiseEvent SMSSent(MsgIndex, Me.lstView_SMSQueu.Items.Count)
            End If
        Catch Ex As Exception
            If Ex.Message.ToString = "Thread was being aborted." Then
                RaiseEvent ThreadAborted()
            Else
                RaiseEvent GeneralError(Ex.Message.ToString, Ex.Source.ToString, "Sending SMSs with the device")
            End If
        End Try
    End Sub

End Class
