' Builds a list of outgoing SMS messages and passes the checked ones to frmSMS_SendSMSs.
' Recipients come from a customer search, from four fixed queries, or from manual entry, and every
' route goes through AddSMSPacket. AddSMSPacket turns a leading 0 into the configured
' international prefix and rejects numbers that do not start with + or are longer than
' MaxCellChar. Each row takes its message from rtbTemplateMessage when it is added, and it can
' later be edited in tbxCustMessage, whose changes are written back to the row held in LineNo. The
' Load handler must read the settings before any row is added, because IntFormat and MaxCellChar
' drive that validation.
Imports System.Data.OleDb
Public Class frmSMS_Generator

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Declarations, Objects And Variable "
    ''' <summary>
    ''' Bitmap owned by this form and shown in picCustPhoto. LoadUnlockedPhoto disposes it before it
    ''' builds a replacement, so only one copy is held at a time.
    ''' </summary>
    Dim m_Bitmap As Bitmap
    ''' <summary>
    ''' Set in Load from GetConSet(1). It is joined in front of the photo path stored in column 4 of
    ''' lstView_Customers to build the file path to open.
    ''' </summary>
    Private VJPath As String
    ''' <summary>
    ''' International prefix read from the config file. AddSMSPacket puts it in place of a cell
    ''' number's leading 0.
    ''' </summary>
    Private IntFormat As String
    ''' <summary>
    ''' Upper limit on a cell number's length after the prefix is applied. If the config value is
    ''' not numeric, CInt throws, this stays 0, and every number is then rejected.
    ''' </summary>
    Private MaxCellChar As Integer
    Private tempval As Double
#End Region

#Region " Form Events "
    ''' <summary>
    ''' Order matters here: LoadSettings must run before LoadTemplateNames and before any row can be
    ''' added. The template load selects the first template, and AddSMSPacket depends on IntFormat
    ''' and MaxCellChar.
    ''' </summary>
    Private Sub frmSMS_Generator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        'Load Form Settings
        SetColourScheme()
        CreateGridMenu()
        LoadSettings()
        LoadTemplateNames()
        VJPath = GetConSet(1)
    End Sub
    Private Sub frmSMS_Generator_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
#End Region

#Region "User Function "
    'Check for and set Colour Scheme
    Friend Sub SetColourScheme()
        ' Styling happens only when EnableColourScheme is exactly "TRUE". Any other value, or a
        ' missing key, leaves the designer colours unchanged. Errors are reported through
        ' AppErrors and do not stop the form loading.
        Try
            Dim VJSettings As New clsConfigSettingClass
            ' The config file is read from the folder that holds the executable, not from the
            ' current directory.
            VJSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
            If VJSettings.MyGet("EnableColourScheme") = "TRUE" Then
                'Set the colour scheme
                If VJSettings.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml accepts HTML colour strings such as "#FF8000" or
                    ' named colours. An unreadable value throws and ends the whole scheme at this
                    ' point.
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(VJSettings.MyGet("ToolbarColour"))
                Else : Me.CommandBar1.CustomBackground = False
                End If
                'Set the font colour of all the controls
                Dim ctr As Control
                ' Only the direct children of BlendPanel1 get the font colour. Controls nested
                ' inside other containers keep their own colour.
                For Each ctr In Me.BlendPanel1.Controls
                    ctr.ForeColor = System.Drawing.ColorTranslator.FromHtml(VJSettings.MyGet("FontColour"))
                Next ctr
                ' A BlendDir value that matches none of the four cases leaves BlendPanel1's
                ' existing blend in place.
                Select Case VJSettings.MyGet("BlendDir")
                    Case "Horizontal" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(VJSettings.MyGet("StartColour")), ColorTranslator.FromHtml(VJSettings.MyGet("EndColour")))
                    Case "Vertical" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(VJSettings.MyGet("StartColour")), ColorTranslator.FromHtml(VJSettings.MyGet("EndColour")))
                    Case "ForwardDiagonal" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(VJSettings.MyGet("StartColour")), ColorTranslator.FromHtml(VJSettings.MyGet("EndColour")))
                    Case "BackwardDiagonal" : BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(VJSettings.MyGet("StartColour")), ColorTranslator.FromHtml(VJSettings.MyGet("EndColour")))
                End Select
                ' Forces a repaint so the new blend and colours appear at once rather than on the
                ' next paint.
                Me.Refresh()
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the right-click menu for the outgoing list. Its only item removes a message and is
    ''' bound to Ctrl+R.
    ''' </summary>
    Private Sub CreateGridMenu()
        Dim ClickA As New EventHandler(AddressOf cntxtMnu_RemoveMessage_Click)
        ' The icon list is set on the menu item type before the item is constructed, so the item
        ' can find its image when it is drawn.
        gsmnustyle3.CMenuItem.SetImageList = ImgList_Icons
        ' The menu is cleared first, so calling this again does not add a second Remove item.
        Me.cntxtMnu_SMSGrid.MenuItems.Clear()
        With Me.cntxtMnu_SMSGrid.MenuItems
            'Add
            .Add(New gsmnustyle3.CMenuItem(2, "&Remove Item  ", ClickA, Shortcut.CtrlR, False))
        End With
    End Sub
    ''' <summary>
    ''' Loads a photo without keeping the file open. The bytes are read into memory, then drawn into
    ''' a new bitmap of the same size, so the displayed image depends on neither the file nor the
    ''' stream.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' File.ReadAllBytes reads and closes the file at once, so the photo file stays free to be
        ' replaced or deleted while it is on screen.
        Dim pic_bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()
        ' A fresh bitmap is drawn instead of keeping pic_bm. That allows pic_bm, which was created
        ' from the stream, to be disposed two lines later.
        m_Bitmap = New Bitmap(pic_bm.Width, pic_bm.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(pic_bm, 0, 0, pic_bm.Width, pic_bm.Height)
        gr.Dispose()
        pic_bm.Dispose()
        Me.picCustPhoto.Image = m_Bitmap
    End Sub
    ''' <summary>
    ''' Fills the template combo with name and SMS_ID pairs, then selects the first entry and shows
    ''' its text. With no templates, the combo and the message box keep whatever they held.
    ''' </summary>
    Private Sub LoadTemplateNames()
        Try
            Dim CountSQL As String = "SELECT DISTINCT TEMPLATE_NAME, SMS_ID FROM VJ_SMS_TEMPLATES"
            Dim TempDataAdapter As New OleDbDataAdapter(CountSQL, VJDBConn)
            Dim TempDataSet As New DataSet
            TempDataAdapter.Fill(TempDataSet)
            If TempDataSet.Tables(0).Rows.Count > 0 Then
                With Me.chbTemplateName
                    .DataSource = TempDataSet.Tables(0)
                    .DisplayMember = "TEMPLATE_NAME"
                    .ValueMember = "SMS_ID"
                    ' ValueMember is set only after DataSource. Any SelectedIndexChanged raised by
                    ' binding the data source therefore finds it empty, and the handler skips the
                    ' query until the value column is known.
                    If Not Me.chbTemplateName.ValueMember = "" Then
                        Me.chbTemplateName.SelectedIndex = 0
                        ' The message is loaded explicitly, because setting SelectedIndex to 0
                        ' does not raise SelectedIndexChanged if the index was already 0.
                        Me.LoadTemplateMessages(Me.chbTemplateName.SelectedValue)
                    End If
                End With
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Loading SMS Templates", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the text of one template. ExecuteScalar returns the first column of the first matching
    ''' row, so if the same SMS_ID appears on several rows, only one message is used.
    ''' </summary>
    Private Sub LoadTemplateMessages(ByVal SMSID As String)
        Try
            Dim CountSQL As String = "SELECT TEMPLATE_MESSAGE FROM VJ_SMS_TEMPLATES WHERE SMS_ID = ?"
            Dim CountCommand As New OleDbCommand(CountSQL, VJDBConn)
            ' OleDb matches ? placeholders by position, not by name. The "?" passed here only
            ' fills the single slot.
            CountCommand.Parameters.AddWithValue("?", SMSID)
            Me.rtbTemplateMessage.Text = CountCommand.ExecuteScalar
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Loading SMS Templates", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to the template tab with only the template toolbar button checked. It then
    ''' reads the search defaults and the number-format settings from the config file.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Me.tabCntrl.SelectedIndex = 0
            Me.chbTemplateName.Focus()
            Me.cmdSelect_AddSecifCust.Checked = False
            Me.cmdSelect_CustDetails.Checked = False
            Me.cmdSelect_SMSTemplate.Checked = True
            Me.cmdSelect_AddGeneralSMS.Checked = False
            Dim VJSettings As New clsConfigSettingClass
            VJSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
            With VJSettings
                Me.cmbSearchBy.Text = .MyGet("CustSearchDefault_By")
                Me.cmbSearchType.Text = .MyGet("CustSearchDefault_Type")
                ' IntFormat is read before MaxCellChar. If the CInt conversion below fails, the
                ' prefix is still set and only the length limit is lost.
                IntFormat = VJSettings.MyGet("InternationalFormat")
                MaxCellChar = CInt(.MyGet("MaxCellChar"))
            End With
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Loading Setting", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Searches customers and fills the results list with these columns: 0 reference, 1 name, 2
    ''' surname, 3 ID, 4 cell, 5 address, 6 status, 7 photo. The double-click and Add handlers read
    ''' columns 1, 2, 4 and 7 by these positions.
    ''' </summary>
    Public Sub GetCustomers(ByVal Value As String, ByVal SearchType As String, ByVal SearchBy As String)
        Try
            Dim time1 As DateTime = Now
            Me.panelProgress.Visible = True
            Me.pgbar1.Value = 0
            Me.panelProgress.Refresh()
            Dim FieldToSearch As String
            ' SearchBy must be one of these five captions. Otherwise FieldToSearch stays Nothing,
            ' the SQL has no column name, and the failed Fill is reported through AppErrors.
            Select Case SearchBy
                Case "First Name" : FieldToSearch = "CUST_NAME"
                Case "Surname" : FieldToSearch = "CUST_SURNAME"
                Case "ID Number" : FieldToSearch = "CUST_ID_NO"
                Case "Address" : FieldToSearch = "CUST_ADDRESS"
                Case "Customer Number" : FieldToSearch = "CUST_REF"
            End Select
            Dim mySQL, LocalPath, SearchValue As String
            ' The column name comes from the fixed list above and goes into the SQL text. The
            ' user's value travels only as a parameter. For example, "Begins With" and "smi"
            ' become "smi%" for the LIKE.
            Select Case SearchType
                Case "Contains"
                    mySQL = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO From VJ_CUSTOMERS WHERE " & FieldToSearch & " Like ?  ORDER BY " & FieldToSearch
                    SearchValue = "%" & Value & "%"
                Case "Equals"
                    ' Both branches build the same SQL. CUST_REF gets no special handling.
                    If FieldToSearch = "CUST_REF" Then
                        mySQL = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO From VJ_CUSTOMERS WHERE " & FieldToSearch & " =  ?  ORDER BY " & FieldToSearch
                    Else : mySQL = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO From VJ_CUSTOMERS WHERE " & FieldToSearch & " = ?  ORDER BY " & FieldToSearch
                    End If
                    SearchValue = Value
                Case "Begins With"
                    mySQL = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO From VJ_CUSTOMERS WHERE " & FieldToSearch & " Like ?  ORDER BY " & FieldToSearch
                    SearchValue = Value & "%"
                Case "Ends With"
                    mySQL = "Select ACC_STATUS, CUST_REF,CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,CUST_CELL_TEL,CUST_PHOTO From VJ_CUSTOMERS WHERE " & FieldToSearch & " Like ?  ORDER BY " & FieldToSearch
                    SearchValue = "%" & Value
            End Select
            LocalPath = GetConSet(1)
            Dim myDataAdapter As New OleDbDataAdapter(mySQL, VJDBConn)
            myDataAdapter.SelectCommand.Parameters.AddWithValue("?", SearchValue)
            Dim myDataSet As New DataSet
            myDataAdapter.Fill(myDataSet)
            ' The bar's maximum is the row count, and the loop sets Value from 0 to count minus 1,
            ' so Value always stays within range.
            Me.pgbar1.Maximum = myDataSet.Tables(0).Rows.Count
            If myDataSet.Tables(0).Rows.Count > 0 Then
                ' The old results and their images are cleared only when the new search returns
                ' rows. An empty search replaces the list with a single placeholder row instead.
                Me.lstviewCustomers.Items.Clear()
                Me.ImgLst_Customers.Images.Clear()
                Dim i As Integer
                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    Me.lstviewCustomers.Items.Add(myDataSet.Tables(0).Rows(i).Item("CUST_REF"))
                    Me.lstviewCustomers.Items(i).SubItems.Add(NullHelper(myDataSet.Tables(0).Rows(i).Item("CUST_NAME")))
                    Me.lstviewCustomers.Items(i).SubItems.Add(NullHelper(myDataSet.Tables(0).Rows(i).Item("CUST_SURNAME")))
                    Me.lstviewCustomers.Items(i).SubItems.Add(NullHelper(myDataSet.Tables(0).Rows(i).Item("CUST_ID_NO")))
                    Me.lstviewCustomers.Items(i).SubItems.Add(NullHelper(myDataSet.Tables(0).Rows(i).Item("CUST_CELL_TEL")))
                    Me.lstviewCustomers.Items(i).SubItems.Add(NullHelper(myDataSet.Tables(0).Rows(i).Item("CUST_ADDRESS")))
                    ' ACC_STATUS is compared to True, so any value other than True is shown as
                    ' "In-Active".
                    If myDataSet.Tables(0).Rows(i).Item("ACC_STATUS") = True Then : Me.lstviewCustomers.Items(i).SubItems.Add("Active")
                    Else : Me.lstviewCustomers.Items(i).SubItems.Add("In-Active")
                    End If
                    Me.lstviewCustomers.Items(i).SubItems.Add(NullHelper(myDataSet.Tables(0).Rows(i).Item("CUST_PHOTO")))
                    Me.pgbar1.Value = i
                    Me.lblBusyMsg.Text = "Loading Customer " & i & ", Please Wait..."
                    ' Refresh repaints the label while the loop still holds the UI thread. Without
                    ' it, the text would only change after the loop ends.
                    Me.lblBusyMsg.Refresh()
                Next i
            Else
                Me.lstviewCustomers.Items.Clear()
                ' The placeholder row has blank text and one sub-item. It shows image 1 and the
                ' "No Customers Found!" notice in the name column.
                Me.lstviewCustomers.Items.Add(" ")
                Me.lstviewCustomers.Items(0).ImageIndex = 1
                Me.lstviewCustomers.Items(0).SubItems.Add("No Customers Found!")
            End If
            Me.pgbar1.Value = 0
            Me.panelProgress.Visible = False
            Me.tbxSearchValue.Focus()
            Me.tbxSearchValue.SelectAll()
            Dim finishTime As DateTime = Now
            Dim delta As TimeSpan = finishTime.Subtract(time1)
            ' The time is built from the Seconds and Milliseconds parts of the elapsed span. For
            ' example, 4 rows found in 1 s 250 ms show "(4 results in 1.250 seconds)".
            Me.lblSearchTime.Text = "(" & myDataSet.Tables(0).Rows.Count & " results in " & delta.Seconds.ToString & "." & delta.Milliseconds & " seconds)"
            Me.lblSearchTime.Refresh()
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Loading Customers", Me.Name.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Validates a number and appends one row to the outgoing list with these columns: 0 reference,
    ''' 1 recipient, 2 cell, 3 message, 4 photo path. When ShowError is False, every rejection is
    ''' silent. This lets the bulk loaders skip bad numbers without stopping at each one.
    ''' </summary>
    Private Sub AddSMSPacket(ByVal ShowError As Boolean, ByVal CustRef As String, ByVal Recipient As String, ByVal CellNo As String, ByVal Message As String, ByVal PhotoPath As String)
        WaitCursor()
        Try
            ' An empty number with ShowError False falls through to the format check. There Mid
            ' returns "", which is not "+", so the row is rejected silently.
            If CellNo = "" And ShowError = True Then
                If ShowError = True Then MessageBox.Show("There is no cell number on this customers account.", "Video Junky: SMS Generator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If Mid(CellNo, 1, 1) = "0" Then
                    ' Mid from position 2 keeps everything after the 0. If IntFormat were "+27",
                    ' then "0821234567" would become "+27821234567".
                    CellNo = IntFormat & Mid(CellNo, 2, CellNo.Length)
                End If
                If Mid(CellNo, 1, 1) <> "+" Then
                    If ShowError = True Then MessageBox.Show("The Cell Number of the customer you are trying to add is invalid." & vbCrLf & "The cell number must be in the international format e.g. +27821234567", "Video Junky: SMS Generator", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf Len(CellNo) > MaxCellChar Then
                    If ShowError = True Then MessageBox.Show("The Cell Number of the customer you are trying to add is invalid." & vbCrLf & "It has more numbers (characters) than the amount specified in the SMS settings." & vbCrLf & "You can change this setting by going to TOOLS->OPTIONS->SMS SETTINGS.", "Video Junky: SMS Generator", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Me.lstView_Customers.Items.Add(CustRef)
                    Me.lstView_Customers.Items(Me.lstView_Customers.Items.Count - 1).SubItems.Add(Recipient)
                    Me.lstView_Customers.Items(Me.lstView_Customers.Items.Count - 1).SubItems.Add(CellNo)
                    Me.lstView_Customers.Items(Me.lstView_Customers.Items.Count - 1).SubItems.Add(Message)
                    Me.lstView_Customers.Items(Me.lstView_Customers.Items.Count - 1).SubItems.Add(PhotoPath)
                    ' Every new row starts checked, so cmdNext sends it unless the user unchecks
                    ' it.
                    Me.lstView_Customers.Items(Me.lstView_Customers.Items.Count - 1).Checked = True
                    Me.lstView_Customers.Items(Me.lstView_Customers.Items.Count - 1).ImageIndex = 0
                End If
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Adding Customer From Search engine", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Appends the customers returned by one of four fixed queries, each with the current template
    ''' text. The list is not cleared and rows are not checked against rows already present, so
    ''' loading the same group twice lists those customers twice. A Type that matches no case leaves
    ''' SQLString empty, and the failed Fill goes to AppErrors.
    ''' </summary>
    Friend Sub LoadCustomers(ByVal Type As String)
        WaitCursor()
        Try
            Dim SQLString, SearchTitle As String
            Dim MyCounter As Integer
            Select Case UCase(Type)
                Case UCase("Birthdays")
                    ' Matches the day and month of the date of birth against today in any year, so
                    ' everyone born on today's date is picked up.
                    SQLString = "SELECT VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_PHOTO, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_DOB, Day([CUST_DOB]) AS [Day], Month([Cust_DOB]) AS [Month], Year([CUST_DOB]) AS [Year], VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_EMAIL FROM VJ_CUSTOMERS  WHERE (((VJ_CUSTOMERS.CUST_DOB) Is Not Null) AND ((Day([CUST_DOB]))=Day(Now())) AND ((Month([Cust_DOB]))=Month(Now())))  ORDER BY VJ_CUSTOMERS.CUST_DOB"
                    SearchTitle = "There are no birthdays today..."
                Case UCase("OverdueRentals")
                    ' Selects customers with at least one rental item still OUT whose due date is
                    ' before today. The GROUP BY reduces this to one row per customer, however
                    ' many items are late.
                    SQLString = "SELECT VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_PHOTO " & _
                                " FROM (VJ_RENTAL_TRANS_HEADER LEFT JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF " & _
                                " WHERE (((VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS)='OUT') AND ((VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE)<Date()))  GROUP BY VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_PHOTO "
                    SearchTitle = "There are no overdue rentals..."
                Case UCase("TaggedReservations")
                    ' Selects customers holding a RESERVED reservation for today when the subquery
                    ' finds no untagged reservation for them today. Customers whose reservations
                    ' for today are only partly tagged are therefore left out.
                    SQLString = "SELECT VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_PHOTO " & _
                                " FROM VJ_CUSTOMERS LEFT JOIN VJ_RESERVATIONS ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                                " WHERE (((VJ_RESERVATIONS.RESERVE_DTE)=Date()) AND ((VJ_RESERVATIONS.RESERVE_STATUS)='RESERVED') AND (((SELECT Count([TAGGED]) AS TOTALTAGGED " & _
                                " FROM VJ_RESERVATIONS  WHERE (((VJ_RESERVATIONS.CUST_REF)=VJ_CUSTOMERS.CUST_REF) AND ((VJ_RESERVATIONS.RESERVE_DTE)=Date()) AND ((VJ_RESERVATIONS.TAGGED)=FALSE))))=0)) " & _
                                " GROUP BY VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_PHOTO, VJ_RESERVATIONS.TAGGED"
                    SearchTitle = "There are no tagged reservations..."
                Case UCase("AllCustomers")
                    ' Only a non-null cell number is required here. Format and length are still
                    ' checked by AddSMSPacket, which drops failing numbers silently.
                    SQLString = "SELECT VJ_CUSTOMERS.CUST_REF, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_PHOTO " & _
                                " FROM VJ_CUSTOMERS " & _
                                " WHERE (((VJ_CUSTOMERS.CUST_CELL_TEL) Is Not Null))"
                    SearchTitle = "There are no customers with Valid cell numbers..."
            End Select
            Dim MyDataAdapter As New OleDbDataAdapter(SQLString, VJDBConn)
            Dim MyDataSet As New DataSet
            MyDataAdapter.Fill(MyDataSet)
            If MyDataSet.Tables(0).Rows.Count > 0 Then
                For MyCounter = 0 To MyDataSet.Tables(0).Rows.Count - 1
                    ' ShowError is False, so customers whose numbers fail validation are skipped
                    ' without a message, and the list may end up with fewer rows than the query
                    ' returned.
                    Call AddSMSPacket(False, MyDataSet.Tables(0).Rows(MyCounter).Item("CUST_REF"), NullHelper(MyDataSet.Tables(0).Rows(MyCounter).Item("CUST_NAME")) & " " & NullHelper(MyDataSet.Tables(0).Rows(MyCounter).Item("CUST_SURNAME")), NullHelper(MyDataSet.Tables(0).Rows(MyCounter).Item("CUST_CELL_TEL")), Me.rtbTemplateMessage.Text, NullHelper(MyDataSet.Tables(0).Rows(MyCounter).Item("CUST_PHOTO")))
                Next
            Else
                MessageBox.Show(SearchTitle, "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Adding Customer with birthdays", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
#End Region

#Region "button Events"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The four toolbar buttons act as one choice. Each click handler selects its tab (0 template,
    ''' 1 customer details, 2 search, 3 general SMS) and checks only its own button.
    ''' </summary>
    Private Sub cmdSelect_AddSecifCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect_AddSecifCust.Click
        Me.tabCntrl.SelectedIndex = 2
        Me.tbxSearchValue.Focus()
        Me.cmdSelect_AddSecifCust.Checked = True
        Me.cmdSelect_CustDetails.Checked = False
        Me.cmdSelect_SMSTemplate.Checked = False
        Me.cmdSelect_AddGeneralSMS.Checked = False
    End Sub
    Private Sub cmdSelect_CustDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect_CustDetails.Click
        Me.tabCntrl.SelectedIndex = 1
        Me.tbxCustMessage.Focus()
        Me.cmdSelect_AddSecifCust.Checked = False
        Me.cmdSelect_CustDetails.Checked = True
        Me.cmdSelect_SMSTemplate.Checked = False
        Me.cmdSelect_AddGeneralSMS.Checked = False
    End Sub
    Private Sub cmdSelect_SMSTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect_SMSTemplate.Click
        Me.tabCntrl.SelectedIndex = 0
        Me.chbTemplateName.Focus()
        Me.cmdSelect_AddSecifCust.Checked = False
        Me.cmdSelect_CustDetails.Checked = False
        Me.cmdSelect_SMSTemplate.Checked = True
        Me.cmdSelect_AddGeneralSMS.Checked = False
    End Sub
    Private Sub cmdSelect_AddGeneralSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect_AddGeneralSMS.Click
        Me.tabCntrl.SelectedIndex = 3
        Me.tbxAddGenSMS_CellNo.Focus()
        Me.cmdSelect_AddSecifCust.Checked = False
        Me.cmdSelect_CustDetails.Checked = False
        Me.cmdSelect_SMSTemplate.Checked = False
        Me.cmdSelect_AddGeneralSMS.Checked = True
    End Sub
    ''' <summary>
    ''' The search uses the current text of the two combos, whose starting values come from the
    ''' config file in LoadSettings.
    ''' </summary>
    Private Sub cmdFind_Click() Handles cmdFind.Click
        GetCustomers(Me.tbxSearchValue.Text, Me.cmbSearchType.Text, Me.cmbSearchBy.Text)
    End Sub
    Private Sub chbTemplateName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTemplateName.SelectedIndexChanged
        WaitCursor()
        Try
            ' Skips the query while the combo is being bound and ValueMember is still empty.
            If Not Me.chbTemplateName.ValueMember = "" Then
                Call LoadTemplateMessages(Me.chbTemplateName.SelectedValue)
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source, "Loading Template Message", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    Private Sub lstviewCustomers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewCustomers.DoubleClick
        WaitCursor()
        Try
            ' Every selected result is added with the template text as it is at this moment.
            ' ShowError is True, so each rejected number raises its own message box.
            If Not Me.lstviewCustomers.SelectedItems.Count < 1 Then
                Dim i As Integer
                For i = 0 To (Me.lstviewCustomers.SelectedItems.Count - 1)
                    AddSMSPacket(True, Me.lstviewCustomers.SelectedItems(i).Text, Me.lstviewCustomers.SelectedItems(i).SubItems(1).Text & " " & Me.lstviewCustomers.SelectedItems(i).SubItems(2).Text, Me.lstviewCustomers.SelectedItems(i).SubItems(4).Text, Me.rtbTemplateMessage.Text, Me.lstviewCustomers.SelectedItems(i).SubItems(7).Text)
                Next i
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Adding Customer From Search engine", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    Private Sub cmdAddCustomers_Click() Handles cmdAddCustomers.Click
        WaitCursor()
        Try
            If Not Me.lstviewCustomers.SelectedItems.Count < 1 Then
                Dim i As Integer
                For i = 0 To (Me.lstviewCustomers.SelectedItems.Count - 1)
                    AddSMSPacket(True, Me.lstviewCustomers.SelectedItems(i).Text, Me.lstviewCustomers.SelectedItems(i).SubItems(1).Text & " " & Me.lstviewCustomers.SelectedItems(i).SubItems(2).Text, Me.lstviewCustomers.SelectedItems(i).SubItems(4).Text, Me.rtbTemplateMessage.Text, Me.lstviewCustomers.SelectedItems(i).SubItems(7).Text)
                Next i
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Adding Customer From Search engine", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the message on every row with the current template text. Columns 0, 1, 2 and 4 are
    ''' copied to a scratch ListView, the list is cleared, and each row is rebuilt through
    ''' AddSMSPacket.
    ''' </summary>
    Private Sub cmdAddToCustomers_Click() Handles cmdAddToCustomers.Click
        WaitCursor()
        Try
            If Me.lstView_Customers.Items.Count > 0 Then
                Dim x As Integer, myResponse As DialogResult
                ' Only Yes goes ahead. No and Cancel both leave the list unchanged.
                myResponse = MessageBox.Show("This function will change the messages in all the sms's in the list." & vbCrLf & "Are you sure you want do this?", "Video Junky", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                If myResponse = DialogResult.Yes Then
                    Dim TempGrid As New ListView
                    Dim TempCounter As Integer
                    For TempCounter = 0 To Me.lstView_Customers.Items.Count - 1
                        TempGrid.Items.Add(Me.lstView_Customers.Items(TempCounter).Text)
                        TempGrid.Items(TempCounter).SubItems.Add(Me.lstView_Customers.Items(TempCounter).SubItems(1).Text)
                        TempGrid.Items(TempCounter).SubItems.Add(Me.lstView_Customers.Items(TempCounter).SubItems(2).Text)
                        ' Column 3, the old message, is not copied. The photo path lands in the
                        ' scratch grid's column 3, which the rebuild below reads back.
                        TempGrid.Items(TempCounter).SubItems.Add(Me.lstView_Customers.Items(TempCounter).SubItems(4).Text)
                    Next
                    Me.lstView_Customers.Items.Clear()
                    For x = 0 To TempGrid.Items.Count - 1
                        ' Rebuilt rows are checked again, and unchecked rows come back checked.
                        ' With ShowError False, a number that fails the current settings is
                        ' dropped silently.
                        AddSMSPacket(False, TempGrid.Items.Item(x).Text, TempGrid.Items.Item(x).SubItems(1).Text, TempGrid.Items.Item(x).SubItems(2).Text, Me.rtbTemplateMessage.Text, TempGrid.Items.Item(x).SubItems(3).Text)
                    Next x
                End If
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Adding Message to all sms's in the list", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    Private Sub cmdAddSMS_Click() Handles cmdAddSMS.Click
        WaitCursor()
        Try
            If Me.tbxAddGenSMS_CellNo.Text = "" Then
                MessageBox.Show("Please enter the cell number.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tbxAddGenSMS_CellNo.Focus()
            ElseIf Me.tbxRecipientName.Text = "" Then
                MessageBox.Show("Please enter the recipients name.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tbxRecipientName.Focus()
            ElseIf Me.tbxAddGenSMS_Msg.Text = "" Then
                MessageBox.Show("Please enter the sms text.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tbxAddGenSMS_Msg.Focus()
            Else
                ' CustRef 0 marks a number not tied to a customer account. "None" stands in for
                ' the photo path. The fields are cleared only when a row was added.
                Dim Rows As Integer = Me.lstView_Customers.Items.Count
                ' With ShowError True, AddSMSPacket shows its own message when it rejects the
                ' number. It gives no return value, which is why the row count is compared next.
                AddSMSPacket(True, 0, Me.tbxRecipientName.Text, Me.tbxAddGenSMS_CellNo.Text, Me.tbxAddGenSMS_Msg.Text, "None")
                If Me.lstView_Customers.Items.Count > Rows Then
                    Me.tbxRecipientName.Text = ""
                    Me.tbxAddGenSMS_CellNo.Text = ""
                    Me.tbxAddGenSMS_Msg.Text = ""
                End If
                Me.tbxAddGenSMS_CellNo.Focus()
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Adding Customer From Search engine", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    Private Sub cmdLoadCust_Birthdays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadCust_Birthdays.Click
        Call LoadCustomers("Birthdays")
    End Sub
    Private Sub cmdLoadCust_OverdueRentals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadCust_OverdueRentals.Click
        Call LoadCustomers("OverdueRentals")
    End Sub
    Private Sub cmdLoadCust_TaggedReservations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadCust_TaggedReservations.Click
        Call LoadCustomers("TaggedReservations")
    End Sub
    Private Sub cmdLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAll.Click
        Call LoadCustomers("AllCustomers")
    End Sub
    ''' <summary>
    ''' Removes only the first selected row, even when several are selected.
    ''' </summary>
    Private Sub cntxtMnu_RemoveMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtMnu_RemoveMessage.Click
        Try
            If Me.lstView_Customers.SelectedItems.Count > 0 Then : Me.lstView_Customers.SelectedItems(0).Remove()
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source, "Removing Items", Me.Name.ToString)
        End Try
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Me.lstView_Customers.Items.Clear()
    End Sub
    ''' <summary>
    ''' Copies only the checked rows, in list order, into the send form: reference, recipient, cell
    ''' number and message. The photo column is not carried over. The send form is then shown under
    ''' MainForm and this form closes.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        WaitCursor()
        Try
            If Not Me.lstView_Customers.CheckedItems.Count < 1 Then
                ' With no checked rows, nothing is opened and an error message is shown instead.
                Dim x As Integer, myCounter As Integer, SMSGen_SendSMSs As New frmSMS_SendSMSs
                With SMSGen_SendSMSs
                    For myCounter = 0 To Me.lstView_Customers.Items.Count - 1
                        If Me.lstView_Customers.Items(myCounter).Checked = True Then
                            .lstView_SMSMsgboard.Items.Add(Me.lstView_Customers.Items(myCounter).Text)
                            x = .lstView_SMSMsgboard.Items.Count - 1
                            .lstView_SMSMsgboard.Items(x).SubItems.Add(Me.lstView_Customers.Items(myCounter).SubItems(1).Text)
                            .lstView_SMSMsgboard.Items(x).SubItems.Add(Me.lstView_Customers.Items(myCounter).SubItems(2).Text)
                            .lstView_SMSMsgboard.Items(x).SubItems.Add(Me.lstView_Customers.Items(myCounter).SubItems(3).Text)
                            .lstView_SMSMsgboard.Items(x).ImageIndex = 0
                        End If
                    Next myCounter
                    .MdiParent = MainForm
                    .Show()
                    ' Close runs after Show, so the send form already holds its own copy of the
                    ' rows when this form's list goes away.
                    Me.Close()
                End With
            Else : MessageBox.Show("There are no messages to be sent.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Loading messages into to Send dialog", Me.Name.ToString)
        Finally : RestoreCursor()
        End Try
    End Sub
    ''' <summary>
    ''' Index of the outgoing row whose message is being edited, or -1 when no row is selected.
    ''' tbxCustMessage_TextChanged writes back only when it is 0 or more.
    ''' </summary>
    Dim LineNo As Integer = -1
    Private Sub lstView_Customers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstView_Customers.SelectedIndexChanged
        Try
            If Not Me.lstView_Customers.SelectedItems.Count < 1 Then
                ' Set to -1 before tbxCustMessage is filled. The TextChanged event raised by that
                ' assignment then cannot write into the row held from the previous selection.
                LineNo = -1
                Me.tbxCustMessage.Text = Me.lstView_Customers.SelectedItems(0).SubItems(3).Text
                Me.lblRecipient.Text = Me.lstView_Customers.SelectedItems(0).SubItems(1).Text
                Me.lblCellNo.Text = Me.lstView_Customers.SelectedItems(0).SubItems(2).Text
                ' The photo path is stored relative to VJPath. Rows added by hand carry "None",
                ' which normally matches no file, so the placeholder image is shown.
                If System.IO.File.Exists(VJPath & Me.lstView_Customers.SelectedItems(0).SubItems(4).Text) Then
                    LoadUnlockedPhoto(VJPath & Me.lstView_Customers.SelectedItems(0).SubItems(4).Text)
                Else
                    Me.picCustPhoto.Image = Me.ImgNoCustPhoto.Image
                End If
                ' The row index is stored only after all fields are loaded, so from here on edits
                ' in tbxCustMessage go to this row.
                LineNo = Me.lstView_Customers.SelectedItems(0).Index
                Me.tabCntrl.SelectedIndex = 1
                Me.tbxCustMessage.Focus()
                Me.cmdSelect_AddSecifCust.Checked = False
                Me.cmdSelect_CustDetails.Checked = True
                Me.cmdSelect_SMSTemplate.Checked = False
                Me.cmdSelect_AddGeneralSMS.Checked = False
            Else
                LineNo = -1
            End If
        Catch ex As Exception : AppErrors(ex.Message, ex.Source.ToString, "Changing Category Values", Me.Name.ToString)
        End Try
    End Sub
    Private Sub tbxCustMessage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCustMessage.TextChanged
        ' An empty box is not written back. Clearing the text leaves the row's previous message in
        ' place until new text is typed.
        If LineNo >= 0 Then : If Not Me.tbxCustMessage.Text = "" Then : Me.lstView_Customers.Items(LineNo).SubItems(3).Text = Me.tbxCustMessage.Text
            End If
        End If
    End Sub
#End Region

End Class
