' Runs a dialog that sends the SMS messages listed in its list view on a background thread and
' shows their progress. Pressing Send copies every row into a new clsSMSing_Send queue, sets its
' database connection and user, sizes the progress bar to the row count and starts a thread on the
' class's SendSMSs method. The class's events then mark rows as sent, advance the progress bar and
' restore the buttons when the run completes or is aborted. Two flags, SendSMSStarted and
' SendSMSComplete, stop the dialog from closing while a run is in progress.
Imports System.ComponentModel
Imports System.Threading
Public Class frmSMS_SendSMSs

    ''' <summary>
    ''' A new instance is assigned on each Send, and WithEvents moves the Handles bindings to that
    ''' newest instance.
    ''' </summary>
    Private WithEvents SMSClass As clsSMSing_Send
    Private SendSMSComplete As Boolean
    Private SendSMSStarted As Boolean
    Private SendSMSThread As Thread

    ''' <summary>
    ''' Counts SMSSent events in the current run and drives the progress bar; it is reset to zero
    ''' when the bar reaches its maximum or the thread is aborted.
    ''' </summary>
    Private SentCount As Integer
#Region "Form Related Events"
    Private Sub frmSMS_SendSMSs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _Form As Form

        _Form = Me
        StyleXP(_Form)
        SetColourScheme()

        Me.WindowState = FormWindowState.Normal
        ' Places the dialog 50 pixels right of and below the main form's top-left corner.
        Me.Location = New Point(MainForm.Left + 50, MainForm.Top + 50)

    End Sub
    Private Sub frmSMS_SendSMSs_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing is cancelled only between a Send and either the completion or the abort event,
        ' because both handlers set SendSMSStarted back to False.
        If SendSMSStarted = True And SendSMSComplete = False Then
            e.Cancel = True
            MessageBox.Show("You cannot close this dialog while messages are being sent.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Reads settings from Video_Junky.config in the startup folder and changes nothing unless
    ''' EnableColourScheme is exactly "TRUE"; any exception, such as a bad colour string, goes to
    ''' AppErrors.
    ''' </summary>
    Friend Sub SetColourScheme()
        Dim _ConfigFile As clsConfigSettingClass
        Try
            _ConfigFile = New clsConfigSettingClass
            _ConfigFile.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' COLOURING
            If _ConfigFile.MyGet("EnableColourScheme") = "TRUE" Then
                If _ConfigFile.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(_ConfigFile.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False

                End If
                ' Only the panel's direct child controls get FontColour; controls nested inside
                ' them keep their own colour.
                For Each _Control As Control In Me.BlendPanel1.Controls
                    _Control.ForeColor = System.Drawing.ColorTranslator.FromHtml(_ConfigFile.MyGet("FontColour"))
                Next
                ' A BlendDir value other than these four leaves the panel's existing blend in
                ' place.
                Select Case _ConfigFile.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("StartColour")), _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("StartColour")), _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("StartColour")), _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("StartColour")), _
                             ColorTranslator.FromHtml(_ConfigFile.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
#End Region
#Region "Class Related Events"
    Private Sub SMSSent_EventHandler(ByVal SMSID As Integer, ByVal NoOfSMSs As Integer) Handles SMSClass.SMSSent
        Dim i As Integer
        Try
            ' Finds the row whose text equals the sent SMSID and sets its state image to index 1;
            ' a row with non-numeric text makes CInt throw, and the Catch reports it.
            For i = 0 To lstView_SMSMsgboard.Items.Count - 1
                If SMSID = CInt(lstView_SMSMsgboard.Items(i).Text) Then
                    lstView_SMSMsgboard.Items(i).StateImageIndex = 1
                End If
            Next i
            SentCount = SentCount + 1
            pgbarSending.Value = SentCount
            Me.lblStatus.Text = "Sending " & SentCount & " Of " & lstView_SMSMsgboard.Items.Count
            ' With three rows, Maximum is 3, so the third event makes Value 3. The bar then resets
            ' and hides, the label shows "Complete..." and Send is enabled again.
            If pgbarSending.Maximum = pgbarSending.Value Then
                pgbarSending.Value = 0
                Me.pgbarSending.Visible = False
                Me.lblStatus.Text = "Complete..."
                SentCount = 0
                cmdSend.Enabled = True
            End If
            pgbarSending.Refresh()
        Catch sentEvent As Exception
            AppErrors(sentEvent.Message, sentEvent.Source, "Handling Sent SMS Event", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Passes errors from the sending class to the application log, using the fixed name "Send SMS
    ''' Class" as the last argument.
    ''' </summary>
    Private Sub GeneralError_EventHandler(ByVal ErrorDesc As String, ByVal ErrorSource As String, ByVal ErrorLocation As String) Handles SMSClass.GeneralError
        AppErrors(ErrorDesc, ErrorSource, ErrorLocation, "Send SMS Class")

    End Sub

    Private Sub SMSError_EventHandler(ByVal ErrorNum As Integer, ByVal ErrorDesc As String) Handles SMSClass.SMSError
        ' Only this exact error text gets a message box for the user; any other SMS error is
        ' logged, with its number passed as the location argument.
        If ErrorDesc = "ERROR 11201 (Cannot find specified devicename)" Then
            MessageBox.Show("The GSM device specified cannot be found!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AppErrors(ErrorDesc, "Sending SMS messages", CStr(ErrorNum), Me.Name.ToString)
        End If

    End Sub
    Private Sub SendSMSComplete_EventHandler() Handles SMSClass.SMSSentComplete
        ' With Started False and Complete True, Closing no longer cancels, and Close is enabled
        ' again.
        SendSMSComplete = True
        cmdClose.Enabled = True
        SendSMSStarted = False
        SendSMSCompleteMwessage()
    End Sub
    Private Sub SendSMSCompleteMwessage()
        MessageBox.Show("All Messages in the SMS queu has been sent.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub ThreadAborted_EventHandler() Handles SMSClass.ThreadAborted
        ' Returns the form to its idle state so a new Send can start; both flags are set to False,
        ' so the dialog can then be closed.
        cmdClose.Enabled = True
        cmdSend.Enabled = True
        cmdStop.Enabled = False
        SendSMSComplete = False
        SendSMSStarted = False
        pgbarSending.Value = 0
        pgbarSending.Visible = False
        lblStatus.Text = "Stopped..."
        SentCount = 0
        cmdSend.Enabled = True
    End Sub

#End Region

#Region "Button Clicks"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        SendSMSs()
    End Sub
    Private Sub SendSMSs()
        ' A fresh sender is created for each run, and each row is cloned into its queue so that
        ' the queue holds its own items rather than the dialog's rows.
        SMSClass = New clsSMSing_Send
        For Each itm As ListViewItem In lstView_SMSMsgboard.Items
            SMSClass.lstView_SMSQueu.Items.Add(CType(itm.Clone, ListViewItem))
        Next
        ' Builds a Jet OLEDB connection string whose data source and password come from GetConSet
        ' entries 10 and 3.
        SMSClass.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(10) & ";Jet OLEDB:Database Password=" & GetConSet(3) & ";"
        SMSClass.User = CurrUser
        ' One SMSSent event per row is expected, so the row count is the point at which
        ' SMSSent_EventHandler treats the run as finished.
        pgbarSending.Maximum = lstView_SMSMsgboard.Items.Count
        pgbarSending.Visible = True
        cmdSend.Enabled = False
        cmdClose.Enabled = False
        cmdStop.Enabled = True
        SendSMSComplete = False
        SendSMSStarted = True
        ' The thread starts only after the queue, connection and user are set, because SendSMSs
        ' runs on the configured instance.
        SendSMSThread = New Thread(AddressOf SMSClass.SendSMSs)
        SendSMSThread.Start()
    End Sub
    Private Sub cmdStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        ' This only aborts the worker thread; the buttons and progress bar are reset by the
        ' ThreadAborted handler, not here.
        SendSMSThread.Abort()
    End Sub
    Private Sub cmdShowHideDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdShowHideDetails.Click
        ' Checked records the current view: False expands the dialog to 728 by 416 with details,
        ' and True shrinks it to 416 by 160, moving the progress bar and label padding to suit
        ' each size.
        If cmdShowHideDetails.Checked = False Then
            Me.pgbarSending.Location = New Point(152, 8)
            Me.lblStatus.PadVertical = 20
            Me.Size = New Size(728, 416)
            Me.StartPosition = FormStartPosition.CenterScreen
            cmdShowHideDetails.Image = ImgHideDetail.Image
            Me.cmdShowHideDetails.Text = "Hide Details"
            cmdShowHideDetails.Checked = True
        Else
            Me.pgbarSending.Location = New Point(152, 32)
            Me.lblStatus.PadVertical = 70
            Me.Size = New Size(416, 160)
            Me.StartPosition = FormStartPosition.CenterScreen
            cmdShowHideDetails.Image = ImgShowDetail.Image
            Me.cmdShowHideDetails.Text = "Show Details"
            cmdShowHideDetails.Checked = False

        End If
    End Sub
#End Region

End Class
