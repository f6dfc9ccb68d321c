' Configures GSM modems for sending and receiving SMS, saves that setup to the application's
' config file, and lets the user test both directions from the form. On load the form styles
' itself and fills the device, speed and storage lists with detected modems and fixed choices.
' Only after that does it apply saved values, so saved text and indexes land on lists that are
' already populated. Save writes each control back under the same keys that LoadSettings reads.
' Sending builds a new out-device object on each click from the current Out controls, while
' receiving reuses the objGsmIn instance that LoadGSMInSettings creates.
Option Explicit On 
Public Class frmOptions_SMSOptions
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Replaced by a new instance on each call to LoadGSMInSettings, including Detect Modems, so
  ''' ReceiveMessages sets every property it needs before each Receive.
  ''' </summary>
  Public objGsmIn As ASmsCtrl.GsmIn
  ''' <summary>
  ''' Used here only to list devices; SendMessage declares a local of the same name, which hides
  ''' this field inside that method.
  ''' </summary>
  Public objGsmOut As ASmsCtrl.GsmOut

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The two list loaders must run before LoadSettings, because setting SelectedIndex on an empty
    ''' combo box (for example InMsgStore) throws, and the exception would be caught and stop the
    ''' remaining settings.
    ''' </summary>
    Private Sub frmOptions_SMSOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        LoadGSMInSettings()
        LoadGSMOutSettings()
        LoadSettings()
    End Sub
    Private Sub frmOptions_SMSOptions_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
    ''' <summary>
    ''' Every change is made only when EnableColourScheme is exactly "TRUE", a case-sensitive check
    ''' unlike the UCase checks in LoadSettings. A colour string that FromHtml cannot parse throws,
    ''' which skips the remaining steps and is reported through AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim setting As clsConfigSettingClass
        Try
            setting = New clsConfigSettingClass
            setting.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            If setting.MyGet("EnableColourScheme") = "TRUE" Then
                If setting.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(setting.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If
                ' Only the direct child controls of the two panels get the font colour; controls
                ' nested deeper keep their own.
                Dim [Object] As Control
                For Each [Object] In BlendPanel1.Controls
                    [Object].ForeColor = ColorTranslator.FromHtml(setting.MyGet("FontColour"))
                Next
                For Each [Object] In BlendPanel2.Controls
                    [Object].ForeColor = ColorTranslator.FromHtml(setting.MyGet("FontColour"))
                Next
                Dim BlendDirection As String
                BlendDirection = setting.MyGet("BlendDir")
                ' A BlendDir value other than these four names leaves both panels' existing blend
                ' unchanged.
                If (BlendDirection = "Horizontal") Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                ElseIf (BlendDirection = "Vertical") Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                ElseIf (BlendDirection = "ForwardDiagonal") Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                ElseIf (BlendDirection = "BackwardDiagonal") Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(setting.MyGet("StartColour")), ColorTranslator.FromHtml(setting.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' An exception on any key, such as a non-numeric value given to CInt or an index outside the
    ''' list, aborts every assignment after it. For example, a bad MaxCellChar leaves all Out
    ''' controls at the defaults set by LoadGSMOutSettings.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Dim setting As New clsConfigSettingClass
            setting.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"

            With setting
                cmbGsmIn.Text = .MyGet("InGSM")
                cmbInSpeed.Text = .MyGet("InSpeed")
                ' The checkbox is set before the PIN text because a change to Checked raises
                ' CheckedChanged, which clears the PIN box; setting the text afterwards keeps the
                ' saved PIN.
                If UCase(.MyGet("InPinEnabled")) = "TRUE" Then
                    chbEnableInPin.Checked = True
                    tbxInPin.Enabled = True
                Else
                    chbEnableInPin.Checked = False
                    tbxInPin.Enabled = False
                End If
                tbxInPin.Text = .MyGet("InPIN")
                ' InMsgStore holds a list index, so 0, 1 and 2 select SM, ME and MT; any other
                ' number throws.
                cmbInStorage.SelectedIndex = CInt(.MyGet("InMsgStore"))
                If UCase(.MyGet("InDeleteMode")) Then
                    chbInDeleteFromGSM.Checked = True
                Else
                    chbInDeleteFromGSM.Checked = False
                End If
                tbxInLogFile.Text = .MyGet("InLogFile")


                tbxIntChar.Text = .MyGet("InternationalFormat")
                ' NumericUpDown.Value throws ArgumentOutOfRangeException when the saved number
                ' lies outside the control's Minimum and Maximum.
                numMaxCellChar.Value = CInt(.MyGet("MaxCellChar"))


                cmbGsmOut.Text = .MyGet("OutGSM")
                cmbOutSpeed.Text = .MyGet("OutSpeed")
                If UCase(.MyGet("OutPinEnabled")) Then
                    chbEnableOutPin.Checked = True
                    tbxOutPin.Enabled = True
                Else
                    chbEnableOutPin.Checked = False
                    tbxOutPin.Enabled = False
                End If
                tbxOutPin.Text = .MyGet("OutPIN")
                ' Out storage is saved and restored as display text, whereas In storage uses the
                ' index.
                cmbOutStorage.Text = .MyGet("OutMsgStore")
                tbxOutLogFile.Text = .MyGet("OutLogFile")
            End With
        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Loading Settings", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Booleans are written with ToString as "True" or "False", which the UCase comparison in
    ''' LoadSettings reads as "TRUE". The Finally block restores the cursor even when a write fails
    ''' partway.
    ''' </summary>
    Private Sub Save()
        Dim setting As clsConfigSettingClass
        WaitCursor()
        Try
            setting = New clsConfigSettingClass
            setting.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"

            With setting
                'GSM In Settings
                .MyPut("InGSM", cmbGsmIn.Text)
                .MyPut("InSpeed", cmbInSpeed.Text)
                .MyPut("InPinEnabled", chbEnableInPin.Checked.ToString)
                .MyPut("InPIN", tbxInPin.Text)
                ' Saved as an index so LoadSettings can restore it through SelectedIndex.
                .MyPut("InMsgStore", CStr(cmbInStorage.SelectedIndex))
                .MyPut("InDeleteMode", chbInDeleteFromGSM.Checked.ToString)
                .MyPut("InLogFile", tbxInLogFile.Text)

                'Number Formats
                .MyPut("InternationalFormat", tbxIntChar.Text)
                ' Value is a Decimal; a whole number such as 10 becomes "10", which CInt reads
                ' back in LoadSettings.
                .MyPut("MaxCellChar", CStr(numMaxCellChar.Value))

                'GSM Out Settings
                .MyPut("OutGSM", cmbGsmOut.Text)
                .MyPut("OutSpeed", cmbOutSpeed.Text)
                .MyPut("OutPinEnabled", chbEnableOutPin.Checked.ToString)
                .MyPut("OutPIN", tbxOutPin.Text)
                .MyPut("OutMsgStore", cmbOutStorage.Text)
                .MyPut("OutLogFile", tbxOutLogFile.Text)
            End With
        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Saving Setting", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' The lists are cleared first so Detect Modems can call this again without duplicate entries.
    ''' Detected devices come first, then COM1 to COM8; with two modems found, items 0 and 1 are the
    ''' modems and items 2 to 9 are the COM ports, so index 0 is COM1 only when none are detected.
    ''' </summary>
    Private Sub LoadGSMInSettings()
        cmbGsmIn.Items.Clear()
        cmbInSpeed.Items.Clear()
        cmbInStorage.Items.Clear()

        'Loading modems installed in device
        objGsmIn = New ASmsCtrl.GsmInClass
        Dim indx As Short

        ' When GetDeviceCount returns 0 the range is 0 To -1, so the loop adds nothing.
        For indx = 0 To objGsmIn.GetDeviceCount - 1
            cmbGsmIn.Items.Add(objGsmIn.GetDevice(indx).ToString)
        Next
        For indx = 1 To 8 'Adding Com Ports
            cmbGsmIn.Items.Add("COM" & indx.ToString)
        Next
        cmbGsmIn.SelectedIndex = 0

        'Loading Speeds
        cmbInSpeed.Items.Add("Default")
        cmbInSpeed.Items.Add("1200")
        cmbInSpeed.Items.Add("2400")
        cmbInSpeed.Items.Add("9600")
        cmbInSpeed.Items.Add("19200")
        cmbInSpeed.Items.Add("38400")
        cmbInSpeed.Items.Add("57600")
        cmbInSpeed.Items.Add("115200")
        cmbInSpeed.SelectedIndex = 0

        cmbInStorage.Items.Add("SM - SIM")
        cmbInStorage.Items.Add("ME - Memory")
        cmbInStorage.Items.Add("MT - Memory and SIM")
        ' Index 2 selects "MT - Memory and SIM"; this item order is the same order used for the
        ' saved InMsgStore index and for the Storage value in ReceiveMessages.
        cmbInStorage.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Mirrors LoadGSMInSettings for the Out controls; when Detect Modems calls it, the selections
    ''' return to these defaults and are not re-read from the config.
    ''' </summary>
    Private Sub LoadGSMOutSettings()
        cmbGsmOut.Items.Clear()
        cmbOutSpeed.Items.Clear()
        cmbOutStorage.Items.Clear()

        'Loading modems installed in device
        objGsmOut = New ASmsCtrl.GsmOutClass
        Dim indx As Short

        For indx = 0 To objGsmOut.GetDeviceCount - 1
            cmbGsmOut.Items.Add(objGsmOut.GetDevice(indx).ToString)
        Next
        For indx = 1 To 8 'Adding Com Ports
            cmbGsmOut.Items.Add("COM" & indx.ToString)
        Next
        cmbGsmOut.SelectedIndex = 0

        'Loading Speeds
        cmbOutSpeed.Items.Add("Default")
        cmbOutSpeed.Items.Add("1200")
        cmbOutSpeed.Items.Add("2400")
        cmbOutSpeed.Items.Add("9600")
        cmbOutSpeed.Items.Add("19200")
        cmbOutSpeed.Items.Add("38400")
        cmbOutSpeed.Items.Add("57600")
        cmbOutSpeed.Items.Add("115200")
        cmbOutSpeed.SelectedIndex = 0

        cmbOutStorage.Items.Add("SM - SIM")
        cmbOutStorage.Items.Add("ME - Memory")
        cmbOutStorage.Items.Add("MT - Memory and SIM")
        cmbOutStorage.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Returns True only when the description is not "Success" and LastError is neither 0 nor
    ''' 23140; in every other case it falls through and returns the default False.
    ''' </summary>
    Private Function AnyGsmOutErrors(ByRef GSMOut As ASmsCtrl.GsmOut) As Boolean
        If GSMOut.GetErrorDescription(False) = "Success" Then
            MessageBox.Show("SMS has been successfully sent!", "Video Junky: SMS Setup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf GSMOut.LastError <> 0 And GSMOut.LastError <> 23140 Then
            MessageBox.Show("Error Code: " & CStr(GSMOut.LastError) & vbCrLf & "Error Description: " & GSMOut.GetErrorDescription(False))
            Return True
        End If
    End Function
    ''' <summary>
    ''' The progress bar first marks setup steps (10, 40, 70, 100 out of 100) and is then reset to
    ''' count recipients. Any exception, for instance from parsing the speed, skips to Catch, and
    ''' Finally hides the bar.
    ''' </summary>
    Private Sub SendMessage()
        Try

            lblSending.Text = "Initializing..."
            lblSending.Refresh()
            pgbarSendingStatus.Visible = True
            pgbarSendingStatus.Maximum = 100
            pgbarSendingStatus.Step = 10
            pgbarSendingStatus.Value = 10

            Dim objGsmOut As New ASmsCtrl.GsmOutClass
            objGsmOut.Device = cmbGsmOut.Text
            objGsmOut.Activate("YOUR-ACTIVATION-KEY")
            pgbarSendingStatus.Value = 40
            ' "Default" maps to speed 0; any other text must parse as an integer, or a
            ' FormatException reaches Catch before anything is sent.
            If cmbOutSpeed.Text = "Default" Then
                objGsmOut.DeviceSpeed = 0

            Else
                objGsmOut.DeviceSpeed = Integer.Parse(cmbOutSpeed.Text)
            End If
            pgbarSendingStatus.Value = 70
            If chbEnableOutPin.Checked = True Then
                objGsmOut.EnterPin(tbxOutPin.Text)
            End If
            objGsmOut.LogFile = tbxOutLogFile.Text
            pgbarSendingStatus.Value = 100
            ' Split always returns at least one element, so an empty field still yields one empty
            ' recipient. A trailing semicolon, as in "123;", gives "123" and "", which means two
            ' send attempts.
            Dim SMSNumbers As String() = tbxPhoneNumber.Text.Split(";"c)
            Dim X As Integer
            Dim SendFailed As Boolean = False
            ' Maximum equals the number of recipients, so setting Value to X + 1 reaches Maximum
            ' exactly on the last number.
            pgbarSendingStatus.Maximum = SMSNumbers.Length
            pgbarSendingStatus.Step = 1
            pgbarSendingStatus.Value = 0
            lblSending.Text = "Sending..."
            lblSending.Refresh()

            For X = 0 To SMSNumbers.Length - 1
                lblSending.Text = "Sending.." & CStr(X + 1) & " of " & SMSNumbers.Length
                lblSending.Refresh()
                objGsmOut.MessageRecipient = Trim(SMSNumbers(X).ToString)
                objGsmOut.MessageData = Trim(tbxMsg.Text)
                objGsmOut.Send()
                ' When the description is not "Success" but LastError is 0 or 23140, the send
                ' counts as successful. Other codes are shown, the send is marked failed, and the
                ' loop goes on to the next number.
                If objGsmOut.GetErrorDescription(objGsmOut.LastError) <> "Success" Then
                    If objGsmOut.LastError <> 0 And objGsmOut.LastError <> 23140 Then
                        MessageBox.Show("Error Code: " & CStr(objGsmOut.LastError) & vbCrLf & "Error Description: " & objGsmOut.GetErrorDescription(objGsmOut.LastError))
                        SendFailed = True
                    End If
                End If
                pgbarSendingStatus.Value = X + 1
            Next
            lblSending.Text = ""
            lblSending.Refresh()
            ' Shown after the loop, only when no number failed.
            If Not SendFailed Then MessageBox.Show("Messages sent successfully!", "Video Junky: SMS Setup", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Sending SMS", Me.Name.ToString)
        Finally
            pgbarSendingStatus.Value = 0
            pgbarSendingStatus.Visible = False
        End Try

    End Sub
    ''' <summary>
    ''' Receive is called first, then messages are read with GetFirstMessage and GetNextMessage
    ''' until LastError becomes non-zero. Each message adds a row with the sender in the first
    ''' column and the data and time as sub-items. It relies on objGsmIn already existing, which
    ''' LoadGSMInSettings provides.
    ''' </summary>
    Private Sub ReceiveMessages()
        WaitCursor()
        Dim itm As ListViewItem
        Try
            listView.Items.Clear()
            lblResult.Text = ""
            ' The button is re-enabled in Finally, so it is enabled after an exception too.
            cmdRetrieveSMS.Enabled = False

            ' Uses SelectedItem, whereas sending uses Text. With nothing selected, SelectedItem is
            ' Nothing and ToString throws, which Catch reports.
            objGsmIn.Device = cmbGsmIn.SelectedItem.ToString()
            objGsmIn.LogFile = tbxInLogFile.Text
            ' Index 0 is the "Default" item and is mapped to speed 0.
            If cmbInSpeed.SelectedIndex = 0 Then
                objGsmIn.DeviceSpeed = 0
            Else
                objGsmIn.DeviceSpeed = System.Int32.Parse(cmbInSpeed.Text)
            End If
            ' The index 0 to 2 is passed straight through as the storage value, in the list's SM,
            ' ME, MT order.
            objGsmIn.Storage = (cmbInStorage.SelectedIndex)
            If chbEnableInPin.Checked = True Then
                objGsmIn.EnterPin(tbxInPin.Text.ToString)
            End If
            ' Set to 1 when checked and back to 0 when unchecked, since this object is reused.
            If Me.chbInDeleteFromGSM.Checked = True Then
                objGsmIn.DeleteAfterReceive = 1
            Else
                objGsmIn.DeleteAfterReceive = 0
            End If

            objGsmIn.Receive()
            ' Messages are read only when Receive reports 0; a non-zero code is shown in lblResult
            ' with its number and description.
            If objGsmIn.LastError = 0 Then
                objGsmIn.GetFirstMessage()

                ' The loop stops only when GetFirstMessage or GetNextMessage leaves a non-zero
                ' LastError, which marks the end of the messages.
                While objGsmIn.LastError = 0
                    itm = listView.Items.Add(objGsmIn.MessageSender)
                    itm.SubItems.Add(objGsmIn.MessageData)
                    itm.SubItems.Add(objGsmIn.MessageTime)
                    objGsmIn.GetNextMessage()
                End While
                lblResult.Text = "Operation Successfull!"
            Else
                lblResult.Text = "ERROR " & CStr(objGsmIn.LastError) & " (" & objGsmIn.GetErrorDescription(objGsmIn.LastError) & ")"
            End If
        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Receiving SMS", Me.Name.ToString)
        Finally
            cmdRetrieveSMS.Enabled = True
            RestoreCursor()
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    ''' <summary>
    ''' Checking or unchecking clears the PIN box, so unchecking discards a typed PIN.
    ''' </summary>
    Private Sub chbEnableInPin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbEnableInPin.CheckedChanged
        tbxInPin.Enabled = chbEnableInPin.Checked
        tbxInPin.Text = ""
    End Sub
    Private Sub chbEnableOutPin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbEnableOutPin.CheckedChanged
        tbxOutPin.Enabled = chbEnableOutPin.Checked
        tbxOutPin.Text = ""
    End Sub
    Private Sub cmdSendSMS_Click() Handles cmdSendSMS.Click
        SendMessage()
    End Sub
    ''' <summary>
    ''' Rebuilds both device lists and resets every selection on them to the defaults; saved values
    ''' are not reapplied.
    ''' </summary>
    Private Sub cmdDetectModems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetectModems.Click
        LoadGSMInSettings()
        LoadGSMOutSettings()
    End Sub
    Private Sub tbxMsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxMsg.TextChanged
        ' Counts against a fixed 160 characters, so the balance goes negative past that; for
        ' example, 170 characters shows "Balance: -10". Longer text is not blocked here.
        lblCharLeft.Text = "Maximum: 160, Total: " + CStr(tbxMsg.TextLength) + ", Balance: " + CStr(160 - tbxMsg.TextLength)
    End Sub
    ''' <summary>
    ''' Process.Start opens the path with its associated program; an empty or missing path throws,
    ''' and the exception is reported through AppErrors.
    ''' </summary>
    Private Sub cmdViewOutLog_Click() Handles cmdViewOutLog.Click
        WaitCursor()
        Try
            Process.Start(tbxOutLogFile.Text)
        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Opening GSM Out Log", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdViewInLog_Click() Handles cmdViewInLog.Click
        WaitCursor()
        Try
            System.Diagnostics.Process.Start(Me.tbxInLogFile.Text)
        Catch Ex As Exception
            AppErrors(Ex.Message, Ex.Source.ToString, "Opening GSM In Log", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdRetrieveSMS_Click() Handles cmdRetrieveSMS.Click
        ReceiveMessages()
    End Sub

End Class
