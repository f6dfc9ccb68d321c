' Shows SMS messages received through a GSM device and lets the user read or delete them. On load
' the form is styled, its context menu is built, and a SIM read is started on a background thread
' behind a status overlay. The receive object raises events back to this form. A found count shows
' a notice, errors go to a message box or the shared error log, and completion reloads the list
' from VJ_SMS_RECEIVED_HISTORY and hides the overlay. Viewing marks an unread row as read, and
' deleting removes rows by ReceivedID. Both read that ID from the list's sixth column.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.Sql
Imports System.Threading
Imports gsmnustyle3
Partial Public Class frmSMS_ReceivcedSMSs
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the thread for the current SIM read; each refresh replaces it with a new thread
    ''' without waiting for the previous one.
    ''' </summary>
    Dim SendSMSThread As Thread

    ''' <summary>
    ''' The list stays empty after this runs and is only filled once the background read raises its
    ''' completion event.
    ''' </summary>
    Private Sub frmSMS_ReceivcedSMSs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StyleXP(Me)
        SetColourScheme()
        CreateGridMenu()

        ' 0 is FormWindowState.Normal.
        Me.WindowState = 0

        GetSMSsFromSim()

    End Sub

    Private Sub frmSMS_ReceivcedSMSs_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' The toolbar colour is applied only when both EnableColourScheme and CustomerToolBar read
    ''' exactly "TRUE", since the string comparison is case-sensitive. If the outer flag is anything
    ''' else, the toolbar is left untouched.
    ''' </summary>
    Friend Sub SetColourScheme()

        Try
            Dim clsConfigSettings As New clsConfigSettingClass
            clsConfigSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"

            'Get Colours
            If clsConfigSettings.MyGet("EnableColourScheme") = "TRUE" Then

                If clsConfigSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ToolbarColour is parsed as an HTML-style colour such as "#336699"; a value
                    ' that cannot be parsed throws and ends up in the Catch below.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(clsConfigSettings.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                Me.Refresh()

            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The menu entries reuse the handlers for list double-click, the delete button and the refresh
    ''' button, so the menu and the buttons run the same code.
    ''' </summary>
    Private Sub CreateGridMenu()

        Dim _View As New EventHandler(AddressOf Me.lstView_SMSList_DoubleClick)
        Dim _Delete As New EventHandler(AddressOf Me.cmdDeleteSMS_Click)
        Dim _Refresh As New EventHandler(AddressOf Me.cmdRefresh_Click)

        CMenuItem.SetImageList = ImgList_Icons

        ' Cleared first so that calling this again does not duplicate the entries.
        CntxtMnu_SMSGrid.MenuItems.Clear()

        With CntxtMnu_SMSGrid.MenuItems
            .Add(New CMenuItem(0, "&View Item  ", _View, Shortcut.CtrlV, False))
            .Add(New CMenuItem("&Delete SMS  ", _Delete, Shortcut.Del, True))
            .Add(New CMenuItem("&Refresh Message List ", _Refresh, Shortcut.CtrlR, False))
        End With

    End Sub


#Region "SMS Class Declarations"

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach; assigning a new instance in
    ''' GetSMSsFromSim moves those handlers from the old object to the new one.
    ''' </summary>
    WithEvents SMSClass As clsSMSing_Receive

#End Region

#Region "Read SMS From SIM"

    Private Sub GetSMSsFromSim()
        ' The overlay stays until the GSMReadComlpete handler reloads the list.
        Me.pnlStatus.Visible = True
        Me.lblStatus.Visible = True
        SMSClass = New clsSMSing_Receive
        ' The data source path and database password both come from GetConSet entries.
        SMSClass.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & GetConSet(10) & ";Jet OLEDB:Database Password=" & GetConSet(3) & ";"
        SMSClass.User = CurrUser
        ' StartGSMRead runs off the UI thread, so the form stays responsive while the device is
        ' read.
        SendSMSThread = New Thread(AddressOf SMSClass.StartGSMRead)
        SendSMSThread.Start()
    End Sub

#End Region

#Region "Load SMS From DB"

    ''' <summary>
    ''' Refills the list with every stored row, newest SentAt first. Each item holds Sender as its
    ''' text, then subitems Status (1), SentAt (2), Message (3), LAST_UPD_DTE (4) and ReceivedID
    ''' (5). ViewMessage and DeleteSMS rely on these positions.
    ''' </summary>
    Private Sub LoadSMS_FROM_DB()

        SubMain.WaitCursor()
        Try

            Dim Ds As DataSet

            lstView_SMSList.Items.Clear()
            Dim SQLStr As String = "SELECT VJ_SMS_RECEIVED_HISTORY.* " & _
                                     " FROM VJ_SMS_RECEIVED_HISTORY " & _
                                     "ORDER BY VJ_SMS_RECEIVED_HISTORY.SentAt DESC"
            Dim Da As New OleDb.OleDbDataAdapter(SQLStr, SubMain.VJDBConn)
            Ds = New DataSet
            Da.Fill(Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                ' Items(L) lines up with row L only because the list was cleared at the start of
                ' this method.
                For L As Integer = 0 To Ds.Tables(0).Rows.Count - 1

                    lstView_SMSList.Items.Add(Ds.Tables(0).Rows(L).Item("Sender"))
                    lstView_SMSList.Items(L).SubItems.Add(Ds.Tables(0).Rows(L).Item("Status"))
                    lstView_SMSList.Items(L).SubItems.Add(Format(Ds.Tables(0).Rows(L).Item("SentAt"), "dd/MM/yyyy HH:mm"))
                    ' Only Message passes through NullHelper; the other columns are added as they
                    ' are.
                    lstView_SMSList.Items(L).SubItems.Add(SubMain.NullHelper(Ds.Tables(0).Rows(L).Item("Message")))
                    lstView_SMSList.Items(L).SubItems.Add(Format(Ds.Tables(0).Rows(L).Item("LAST_UPD_DTE"), "dd/MM/yyyy HH:mm"))
                    lstView_SMSList.Items(L).SubItems.Add(Ds.Tables(0).Rows(L).Item("ReceivedID"))


                    lstView_SMSList.Items(L).ImageIndex = 0

                Next

            End If

        Catch ex As Exception
            ' Hides the overlay on failure; when called from the completion handler, that handler
            ' hides it again after this returns.
            pnlStatus.Visible = False
            lblStatus.Visible = False
            SubMain.AppErrors(ex.Message, ex.Source, "Loading SMSs from the db", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()
        End Try

    End Sub

#End Region

#Region "View Message"

    ''' <summary>
    ''' Uses only the first selected item, even if several are selected. The reader form opens as an
    ''' MDI child and looks up the customer by the sender's number.
    ''' </summary>
    Private Sub ViewMessage()

        SubMain.WaitCursor()
        Try
            If lstView_SMSList.SelectedItems.Count > 0 Then
                Dim fm As New frmSMS_ReadMessage

                With fm
                    .MdiParent = SubMain.MainForm
                    .lblCellNo.Text = Me.lstView_SMSList.SelectedItems(0).Text
                    .lblSentAt.Text = Me.lstView_SMSList.SelectedItems(0).SubItems(2).Text
                    .lblMessage.Text = Me.lstView_SMSList.SelectedItems(0).SubItems(3).Text

                    .GetCustDetails(Me.lstView_SMSList.SelectedItems(0).Text)

                    .Show()
                End With

                'Update Status
                If UCase(Me.lstView_SMSList.SelectedItems(0).SubItems(1).Text) = "UNREAD" Then
                    Me.lstView_SMSList.SelectedItems(0).SubItems(1).Text = "Read"
                    ' OLE DB binds ? placeholders by position, so the parameter name is only a
                    ' label; the ID is parsed from subitem 5 with CInt.
                    Dim CMD As New OleDbCommand("UPDATE VJ_SMS_RECEIVED_HISTORY SET Status = 'Read' WHERE ReceivedID = ?", VJDBConn)
                    CMD.Parameters.AddWithValue("@ReceivedID", CInt(Me.lstView_SMSList.SelectedItems(0).SubItems(5).Text))
                    Dim iRet As Integer
                    iRet = CMD.ExecuteNonQuery
                End If

            Else
                MessageBox.Show("Please select a message to view.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source, "Read Message", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()
        End Try

    End Sub

#End Region

#Region "Delete SMS"

    ''' <summary>
    ''' One confirmation covers every selected row. Each row is deleted with its own command, and
    ''' the affected row counts are summed into iRet.
    ''' </summary>
    Private Sub DeleteSMS()

        SubMain.WaitCursor()
        Try
            Dim response As DialogResult
            If Me.lstView_SMSList.SelectedItems.Count > 0 Then
                response = MessageBox.Show("Are you sure you want to delete the selected sms(s)?", "Video Junky", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If response = vbYes Then
                    Dim iRet As Integer
                    For L As Integer = 0 To Me.lstView_SMSList.SelectedItems.Count - 1
                        Dim CMD As New OleDbCommand("DELETE FROM VJ_SMS_RECEIVED_HISTORY WHERE ReceivedID = ?", VJDBConn)
                        CMD.Parameters.AddWithValue("@ReceivedID", CInt(Me.lstView_SMSList.SelectedItems(L).SubItems(5).Text))
                        iRet += CMD.ExecuteNonQuery
                    Next

                    ' The list reloads only if at least one row was removed. For example, three
                    ' selected rows already gone from the table give iRet 0, and the list is left
                    ' as it is.
                    If iRet > 0 Then

                        LoadSMS_FROM_DB()

                    End If
                End If
            Else
                MessageBox.Show("Please select a message to delete.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            SubMain.AppErrors(ex.Message, ex.Source, "Deleting sms", Me.Name.ToString)
        Finally
            SubMain.RestoreCursor()
        End Try

    End Sub

#End Region

#Region "Form Control CLick Events"

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refresh re-reads the SIM rather than only the table, so new messages are pulled in before
    ''' the list reloads.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        GetSMSsFromSim()
    End Sub

    Private Sub lstView_SMSList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstView_SMSList.DoubleClick
        ViewMessage()
    End Sub

    Private Sub cmdViewMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewMessage.Click
        ViewMessage()
    End Sub

    Private Sub cmdDeleteSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteSMS.Click
        DeleteSMS()
    End Sub

#End Region

#Region "SMS Class Events"

    ''' <summary>
    ''' The notice is shown modally and only for a positive count; zero shows nothing.
    ''' </summary>
    Private Sub SMSFound_EventHandler(ByVal NoOfSMS As Integer) Handles SMSClass.SMSsFound
        If NoOfSMS > 0 Then
            Dim fm As New frmSMS_NewSMS
            With fm
                .ShowMsg("You have " & NoOfSMS & " new messages.")
                .ShowDialog()
            End With
        End If
    End Sub

    Private Sub GeneralError_EventHandler(ByVal ErrorDesc As String, ByVal ErrorSource As String, ByVal ErrorLocation As String) Handles SMSClass.GeneralError

        ' Only this exact device-not-found text gets the short message box; any other text goes to
        ' the shared error log.
        If ErrorDesc = "ERROR 11201 (Cannot find specified devicename)" Then
            MessageBox.Show("The GSM device specified cannot be found!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            SubMain.AppErrors(ErrorDesc, ErrorSource, ErrorLocation, Me.Name.ToString)
        End If

    End Sub

    Private Sub SMSInError_EventHandler(ByVal ErrorNum As Integer, ByVal ErrorDesc As String) Handles SMSClass.SMSError

        If ErrorDesc = "ERROR 11201 (Cannot find specified devicename)" Then
            MessageBox.Show("The GSM device specified cannot be found!", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The error number is passed as text in the location argument, and "Read SMS" is
            ' passed as the source.
            SubMain.AppErrors(ErrorDesc, "Read SMS", CStr(ErrorNum), Me.Name.ToString)
        End If

    End Sub


    ''' <summary>
    ''' Final step of each SIM read: the list is rebuilt from the table, then the overlay set up in
    ''' GetSMSsFromSim is hidden.
    ''' </summary>
    Private Sub GSMReadComlpete_EventHandler() Handles SMSClass.GSMReadComlpete
        LoadSMS_FROM_DB()

        Me.lblStatus.Visible = False
        Me.pnlStatus.Visible = False

    End Sub


#End Region

End Class
