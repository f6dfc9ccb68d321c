' Shows one customer row from VJ_CUSTOMERS, lets the user edit it and writes it back with an
' UPDATE keyed on CustRef. The caller sets CustRef and calls GetCustomerDetails, which fills the
' controls and then the authorized-renters list. The plan combo must already be bound by
' LoadContractPlans for the stored PLAN_ID to be selected. EditDetails unlocks the controls and
' Save validates, updates the row and locks them again. Photos come from a file picker or from a
' separate capture form; that form's result travels through the shared NewCustPhoto value, which
' the Activated handler picks up when focus returns here, also reloading the renters list.
Imports Video_Junky_2006.SubMain
Imports Video_Junky_2006.clsConfigSettingClass
Imports MACTrackBarLib
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Partial Public Class frmCustomerEdit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The photo currently shown in picCustPhoto; LoadUnlockedPhoto disposes the previous one
    ''' before replacing it, so the form holds at most one.
    ''' </summary>
    Private m_Bitmap As System.Drawing.Bitmap 'Holds the bitmap
    ''' <summary>
    ''' Key of the customer row; every query converts it with CInt, so it must be numeric text, and
    ''' while it is empty the renters list is never loaded.
    ''' </summary>
    Public CustRef As String
    Private AddPhoto As frmCustomer_CapPhoto 'Declares a new instance of the Add customer photo form
    Private AddRenters As frmCustomers_AddAuthRenters 'Declares instance of Add renters form
    Private ContractPayment As frmContractPayment
    ''' <summary>
    ''' Built by CapturePhoto as "Customer: &lt;name&gt; &lt;surname&gt;:&lt;FormNum&gt;", used as
    ''' the caption and handed to the child forms as their parent reference.
    ''' </summary>
    Public FormRef As String 'Holds the form Reference to this instance
    ''' <summary>
    ''' Number of MDI children at load time, stored as text, e.g. "3" when three children are open;
    ''' it keeps FormRef distinct between open instances.
    ''' </summary>
    Public FormNum As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' There is no Try here, so a missing or non-numeric IDChars setting makes CInt throw out of
    ''' the Load handler.
    ''' </summary>
    Private Sub frmCustomerEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me) 'Apply the XP style
        'Set the colour scheme
        SetColourScheme()

        'Set the MaxLength property
        Dim oConfigFileClass As New clsConfigSettingClass
        oConfigFileClass.DocumentName = Application.StartupPath & "\Video_Junky.config"
        tbxIDNo.MaxLength = CInt(oConfigFileClass.MyGet("IDChars"))

        'Set the unique form number property.
        FormNum = MainForm.MdiChildren.Length

    End Sub

    Private Sub frmCustomerEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Runs each time the form regains focus, including the return from the capture-photo and
    ''' add-renters forms, which is how their results reach this form; nothing happens until both
    ''' name boxes are filled.
    ''' </summary>
    Private Sub frmCustomers_Add_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If tbxName.Text <> "" And tbxSurname.Text <> "" Then
                'First load the new customer photo if any
                If NewCustPhoto <> GetConSet("13") Then
                    Dim path As String
                    'Get the application directory
                    path = GetConSet(1)
                    'Refresh the picture box.
                    picCustPhoto.Refresh()
                    ' If the capture form has not written the file yet, NewCustPhoto is kept, so
                    ' the next activation tries again; once loaded it is cleared so the photo is
                    ' loaded only once.
                    If System.IO.File.Exists(path & NewCustPhoto) Then
                        'The file exists. Now write the file to the picturebox and the photo path field
                        LoadUnlockedPhoto((path & NewCustPhoto))
                        lblPhotoPath.Text = NewCustPhoto
                        NewCustPhoto = ""
                    End If
                End If
                ' Refreshing on every activation picks up renters added by the AuthRenters form.
                If CustRef <> "" Then
                    'First load the renters list
                    LoadRentersList()
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Giving the interface focus", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the config file on every call; nothing changes unless EnableColourScheme is exactly
    ''' "TRUE".
    ''' </summary>
    Friend Sub SetColourScheme()
        'Setup a colour scheme
        Try
            Dim oConfigFileClass As New clsConfigSettingClass
            oConfigFileClass.DocumentName = Application.StartupPath & "\Video_Junky.config"

            'First test what the toolbar is like
            If oConfigFileClass.MyGet("EnableColourScheme") = "TRUE" Then
                If oConfigFileClass.MyGet("CustomerToolBar") = "TRUE" Then
                    'Carry on
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' ToolbarColour is an HTML colour string such as "#336699" or a colour name; a
                    ' value FromHtml cannot parse throws and ends the sub through the handler.
                    Me.CommandBar1.BackColor = ColorTranslator.FromHtml(oConfigFileClass.MyGet("ToolbarColour"))
                Else
                    'Leave as is
                    Me.CommandBar1.CustomBackground = False
                End If
                'Set the form font Colour based on the stored value
                For Each c As System.Windows.Forms.Control In Me.BlendPanel1.Controls
                    c.ForeColor = ColorTranslator.FromHtml(oConfigFileClass.MyGet("FontColour"))
                Next

                'Calculate the Blend Style
                Dim BlendStyle As String = oConfigFileClass.MyGet("BlendDir")

                ' A BlendDir value other than these four leaves the panel's existing blend as it
                ' was.
                If BlendStyle = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(oConfigFileClass.MyGet("StartColour")), ColorTranslator.FromHtml(oConfigFileClass.MyGet("EndColour")))
                ElseIf BlendStyle = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(oConfigFileClass.MyGet("StartColour")), ColorTranslator.FromHtml(oConfigFileClass.MyGet("EndColour")))
                ElseIf BlendStyle = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(oConfigFileClass.MyGet("StartColour")), ColorTranslator.FromHtml(oConfigFileClass.MyGet("EndColour")))
                ElseIf BlendStyle = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(oConfigFileClass.MyGet("StartColour")), ColorTranslator.FromHtml(oConfigFileClass.MyGet("EndColour")))
                End If
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first six ID characters as day, month and two-digit year, e.g. "120385..." gives
    ''' day "12", month "03", year "85", tests "85/03/12" with IsDate, and writes the result into
    ''' tbxDOB as dd/MM/yyyy.
    ''' </summary>
    Private Sub CalcDOB(ByVal ID As String)
        'This sub calculates the date of birth from the ID number
        Try
            Dim strYear As String
            Dim strMonth As String
            Dim strDay As String
            Dim strDOB As String
            Dim dtDOB As Date
            ' An empty ID or one shorter than six characters returns silently with no message and
            ' leaves tbxDOB untouched.
            If ID <> "" And ID.Length >= 6 Then
                strDay = Mid(ID, 1, 2)
                strMonth = Mid(ID, 3, 2)
                strYear = Mid(ID, 5, 2)
                'Test if the date is a valid date first
                If IsDate(strYear & "/" & strMonth & "/" & strDay) Then
                    strDOB = strYear & "/" & strMonth & "/" & strDay
                    dtDOB = CDate(strDOB)
                    ' Dropping the mask first lets the whole contents be selected and blanked; the
                    ' mask is then restored so the formatted date fills its ## slots.
                    Me.tbxDOB.Mask = ""
                    Me.tbxDOB.SelStart = 0
                    Me.tbxDOB.SelLength = 30
                    Me.tbxDOB.SelText = ""
                    Me.tbxDOB.Mask = "##/##/####"
                    Me.tbxDOB.SelText = Format(dtDOB, "dd/MM/yyyy")
                Else
                    MessageBox.Show("The first 6 digits of the ID number is not a valid date of birth.", "Video Junky: Calculation Date of Birth", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            AppErrors("Invalid ID Number: " & ex.Message, ex.Source.ToString, "Calculating Date Of Birth", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the plan combo to every row of VJ_CONTRACT_PLANS, showing PLAN_NAME and returning
    ''' PLAN_ID as SelectedValue, which Save reads.
    ''' </summary>
    Friend Sub LoadContractPlans()
        Try
            'List all the contract plans in the account plan combobox 
            Dim strQry2 As String = "SELECT PLAN_ID, PLAN_NAME FROM VJ_CONTRACT_PLANS"
            Dim List1Adaptor As OleDbDataAdapter = New OleDbDataAdapter(strQry2, VJDBConn)
            Dim List1DataSet As DataSet = New DataSet
            List1Adaptor.Fill(List1DataSet)
            cmbPlanName.DataSource = List1DataSet.Tables(0)
            cmbPlanName.DisplayMember = "PLAN_NAME"
            cmbPlanName.ValueMember = "PLAN_ID"
            ' With no plans defined, the contract checkbox is disabled so a customer cannot be
            ' made a contract customer without a plan.
            If cmbPlanName.Items.Count = 0 Then
                chbContractCust.Enabled = False
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Contract Plans", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only DisplayMember is set, so the type is handled purely as text: GetCustomerDetails selects
    ''' it by Text and Save stores cmbCustType.Text.
    ''' </summary>
    Friend Sub LoadCustomerTypes()
        Try
            Dim strQry2 As String = "SELECT * FROM  VJ_LIST_LOOKUPS WHERE Type = 'CustType'"
            Dim List1Adaptor As OleDbDataAdapter = New OleDbDataAdapter(strQry2, VJDBConn)
            Dim List1DataSet As DataSet = New DataSet
            List1Adaptor.Fill(List1DataSet)
            cmbCustType.DataSource = List1DataSet.Tables(0)
            cmbCustType.DisplayMember = "ListItem"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter hides the CustRef field; LoadRentersList at the end reads the field, so the
    ''' caller must set the field as well for renters to appear.
    ''' </summary>
    Public Sub GetCustomerDetails(ByVal CustRef As String)
        'Get the customer details
        WaitCursor()
        Try
            Dim Path As String = GetConSet(1)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("Select * From VJ_CUSTOMERS Where (CUST_REF = ?)", VJDBConn)
            ' A non-numeric reference makes CInt throw, reported through the handler with nothing
            ' loaded.
            da.SelectCommand.Parameters.AddWithValue("CUST_REF", CInt(CustRef))
            Dim ds As DataSet = New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                tbxName.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_NAME"))
                tbxSurname.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_SURNAME"))
                Me.Text = Me.Text & ": " & CustRef
                tbxCustAddress.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                tbxIDNo.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_ID_NO"))
                tbxHomeTel.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_HOME_TEL"))
                tbxCellNo.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_CELL_TEL"))
                tbxFaxNo.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_FAX_TEL"))
                tbxOfficeTel.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_OFF_NO"))
                tbxEMail.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_EMAIL"))
                tbxPIN.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_PIN"))
                lblPhotoPath.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_PHOTO"))
                tbxComments.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_COMMENTS"))

                'Load the calculated date of birth
                If NullHelper(ds.Tables(0).Rows(0).Item("CUST_DOB")) <> "" Then
                    tbxDOB.Mask = ""
                    tbxDOB.SelStart = 0
                    tbxDOB.SelLength = 30
                    tbxDOB.SelText = ""
                    tbxDOB.Mask = "##/##/####"
                    tbxDOB.SelText = Format(CDate(ds.Tables(0).Rows(0).Item("CUST_DOB")), "dd/MM/yyyy")
                End If

                ' CBool of a null column throws, so the fields below, the photo and the renters
                ' list are skipped and the error is reported.
                chbContractCust.Checked = CBool(ds.Tables(0).Rows(0).Item("CONTRCT_CUST"))
                cmbCustType.Text = NullHelper(ds.Tables(0).Rows(0).Item("CUST_TYPE"))
                ' Only matches a PLAN_ID among the rows bound by LoadContractPlans; an unknown or
                ' zero id leaves the combo without that plan selected.
                cmbPlanName.SelectedValue = ds.Tables(0).Rows(0).Item("PLAN_ID")
                chbActivate_Acc.Checked = CBool(ds.Tables(0).Rows(0).Item("ACC_STATUS"))
                ' CUST_PHOTO is stored relative to the GetConSet(1) folder, so the two are joined;
                ' a missing file simply leaves the picture box as it was.
                If System.IO.File.Exists(Path & lblPhotoPath.Text) Then
                    LoadUnlockedPhoto((Path & lblPhotoPath.Text))
                End If
            End If
            'Afterwards, load the renters information
            LoadRentersList()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reading the bytes into a MemoryStream means the file is not held open, so AddFromFile can
    ''' later overwrite the same file; redrawing into a fresh bitmap then frees the display from
    ''' that stream. There is no Try, so read errors reach the caller's handler.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        'Loads an image and places it on the form.
        'Unlocks the file and then loads the image
        Dim bm_temp As Bitmap

        ' Load the new bitmap.
        bm_temp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Dispose of the old bitmap if there is one.
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

        ' Make sure the bitmap uses the correct pixel format.
        m_Bitmap = New Bitmap(bm_temp.Width, bm_temp.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm_temp, 0, 0, bm_temp.Width, bm_temp.Height)
        gr.Dispose()
        bm_temp.Dispose()

        ' Display the bitmap.
        Me.picCustPhoto.Image = m_Bitmap
    End Sub

    Private Sub CloseForm()
        WaitCursor()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks name, surname, ID number and address in that order and stops at the first empty one
    ''' with a balloon on that box; nothing is written in that case.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Dim strQry As String
        Dim strDOB As String
        Try
            If tbxName.Text = "" Then
                BallonError("Video Junky: Missing info", "Please enter the customers name", tbxName)
                tbxName.Focus()
                Exit Sub
            End If
            If tbxSurname.Text = "" Then
                BallonError("Video Junky: Missing info", "Please enter the customers surname", tbxSurname)
                tbxSurname.Focus()
                Exit Sub
            End If
            If tbxIDNo.Text = "" Then
                BallonError("Video Junky: Missing info", "Please enter the customers ID number", tbxIDNo)
                tbxIDNo.Focus()
                Exit Sub
            End If
            If tbxCustAddress.Text = "" Then
                BallonError("Video Junky: Missing info", "Please enter the customers address", tbxCustAddress)
                tbxCustAddress.Focus()
                Exit Sub
            End If
            ' Stays 0 for non-contract customers, so PLAN_ID is written as 0 rather than the
            ' combo's selection.
            Dim PlanName As Integer = 0
            If chbContractCust.Checked = True Then
                PlanName = CInt(cmbPlanName.SelectedValue)
            End If
            'Check the date of birth
            If tbxDOB.ClipText <> "" Then
                ' ClipText holds only the typed digits, e.g. "12031985" becomes "12/03/1985",
                ' which IsDate must accept before anything is written.
                strDOB = Mid(tbxDOB.ClipText, 1, 2) & "/" & Mid(tbxDOB.ClipText, 3, 2) & "/" & Mid(tbxDOB.ClipText, 5, 4)
                If IsDate(strDOB) = False Then
                    MessageBox.Show("The date of birth is not a valid date.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' OleDb binds ? markers by position, not by name, so the AddWithValue calls below
                ' must keep exactly this order; the two checkbox flags, PlanName, the DOB and the
                ' update time are placed into the text itself.
                strQry = "UPDATE VJ_CUSTOMERS  SET ACC_STATUS = " & chbActivate_Acc.Checked & " , CUST_ADDRESS = ?, CUST_CELL_TEL = ?" & _
                ", CUST_COMMENTS = ? , CUST_DOB = '" & strDOB & "' , CUST_EMAIL = ?, CUST_FAX_TEL = ?, CUST_HOME_TEL = ?" & _
                ", CUST_ID_NO = ?, CUST_NAME = ?, CUST_OFF_NO = ?, CUST_PHOTO = ?, CUST_PIN = ? , CUST_SURNAME = ?" & _
                ", LAST_UPD_DTE = '" & Format(Now, "dd/MM/yy HH:mm:ss") & "' , LAST_UPD_PSN = ?, PC_NAME = ?" & _
                " , CONTRCT_CUST = " & chbContractCust.Checked & ", PLAN_ID  = " & PlanName & ", CUST_TYPE = ?  WHERE (CUST_REF = ? ) "
            Else
                'The update Query when the DOB is empty
                strQry = "UPDATE VJ_CUSTOMERS  SET ACC_STATUS = " & chbActivate_Acc.Checked & " , CUST_ADDRESS = ?, CUST_CELL_TEL = ?" & _
                ", CUST_COMMENTS = ? , CUST_DOB = NULL , CUST_EMAIL = ?, CUST_FAX_TEL = ?, CUST_HOME_TEL = ?" & _
                ", CUST_ID_NO = ?, CUST_NAME = ?, CUST_OFF_NO = ?, CUST_PHOTO = ?, CUST_PIN = ? , CUST_SURNAME = ?" & _
                ", LAST_UPD_DTE = '" & Format(Now, "dd/MM/yy HH:mm:ss") & "' , LAST_UPD_PSN = ?, PC_NAME = ?" & _
                " , CONTRCT_CUST = " & chbContractCust.Checked & ", PLAN_ID  = " & PlanName & ", CUST_TYPE = ?  WHERE (CUST_REF = ? ) "
            End If
            ' Uses the shared VJDBConn, which must already be open because ExecuteNonQuery does
            ' not open it.
            Dim DBcom As OleDbCommand = New OleDbCommand(strQry, VJDBConn)
            With DBcom.Parameters
                .AddWithValue("CUST_ADDRESS", tbxCustAddress.Text)
                .AddWithValue("CUST_CELL_TEL", tbxCellNo.Text)
                .AddWithValue("CUST_COMMENTS", tbxComments.Text)
                .AddWithValue("CUST_EMAIL", tbxEMail.Text)
                .AddWithValue("CUST_FAX_TEL", tbxFaxNo.Text)
                .AddWithValue("CUST_HOME_TEL", tbxHomeTel.Text)
                .AddWithValue("CUST_ID_NO", tbxIDNo.Text)
                .AddWithValue("CUST_NAME", tbxName.Text)
                .AddWithValue("CUST_OFF_NO", tbxOfficeTel.Text)
                .AddWithValue("CUST_PHOTO", lblPhotoPath.Text)
                .AddWithValue("CUST_PIN", tbxPIN.Text)
                .AddWithValue("CUST_SURNAME", tbxSurname.Text)
                .AddWithValue("LAST_UPD_PSN", CurrUser & "")
                .AddWithValue("PC_NAME", SystemInformation.ComputerName)
                .AddWithValue("CUST_TYPE", cmbCustType.Text)
                ' Added last because CUST_REF is the last ? in the statement, the one in the WHERE
                ' clause.
                .AddWithValue("CUST_REF", CInt(CustRef))
            End With
            ' The affected row count is not checked, so the form locks below even if no row
            ' matched.
            Dim num_rows As Short = DBcom.ExecuteNonQuery
            ' Returns the form to view mode: editing groups and photo commands are disabled, the
            ' renters menu stays available and Edit is re-enabled for another round.
            Me.grpCustomerInfo.Enabled = False
            Me.grpAccStatus.Enabled = False
            Me.grpAccType.Enabled = False
            Me.grpCustomerType.Enabled = False
            Me.grpPin.Enabled = False
            tbxComments.ReadOnly = True
            Me.cmdCapturePhoto.Enabled = False
            Me.cmdBrowse.Enabled = False
            tbxDOB.Enabled = False
            tbxName.Focus()
            Me.cmdSave.Enabled = False
            Me.cmdCapturePhoto.Enabled = False
            Me.cmdBrowse.Enabled = False
            mnuSave.Enabled = False
            mnuCapturePhoto.Enabled = False
            mnuBrowse.Enabled = False
            mnuAuthRenters.Enabled = True
            Me.cmdAddRenters.Enabled = False
            Me.cmdEdit.Enabled = True

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Customer Details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch; the list view and image list are cleared together so that
    ''' row j's picture is image j.
    ''' </summary>
    Private Sub LoadRentersList()
        'Load all the authorized renters
        WaitCursor()
        If CustRef <> "" Then

            'Clear the authrenters listview
            lstviewAuth_Renters.Items.Clear()
            imgList_Customers.Images.Clear() 'Clear the image list too

            Dim AuthName As String
            Dim AuthSurname As String
            Dim AuthPhoto As String
            Dim AuthCell As String
            Dim AuthPC As String
            Dim VJPhotoSet As String = GetConSet(1)
            Dim da_PlanType As OleDbDataAdapter = New OleDbDataAdapter("Select * From VJ_AUTH_RENTERS Where (CUST_REF = ?)", VJDBConn)
            da_PlanType.SelectCommand.Parameters.AddWithValue("CUST_REF", CInt(CustRef))
            Dim ds_PlanType As DataSet = New DataSet

            ' The adapter was already built on VJDBConn; this repeats the same connection.
            da_PlanType.SelectCommand.Connection = VJDBConn
            da_PlanType.Fill(ds_PlanType)
            Dim i_PlanType As Long
            Dim j_PlanType As Integer

            i_PlanType = ds_PlanType.Tables(0).Rows.Count

            If i_PlanType > 0 Then
                For j_PlanType = 0 To ((ds_PlanType.Tables(0).Rows.Count) - 1)

                    AuthName = NullHelper(ds_PlanType.Tables(0).Rows(j_PlanType).Item("AUTH_NAME"))
                    AuthSurname = NullHelper(ds_PlanType.Tables(0).Rows(j_PlanType).Item("AUTH_SURNAME"))
                    AuthPhoto = NullHelper(ds_PlanType.Tables(0).Rows(j_PlanType).Item("AUTH_PHOTO"))
                    AuthCell = NullHelper(ds_PlanType.Tables(0).Rows(j_PlanType).Item("AUTH_CELL"))
                    AuthPC = NullHelper(ds_PlanType.Tables(0).Rows(j_PlanType).Item("AUTH_PERNTL_CONTROL"))

                    Dim imgCust As Bitmap
                    ' A renter without a photo file gets the GetConSet("13") image, read as a full
                    ' path without the photo folder prefix; if that file is missing too,
                    ' ReadAllBytes throws to the calling handler.
                    If Not System.IO.File.Exists(VJPhotoSet & AuthPhoto) Then
                        'Just get the standard photo
                        AuthPhoto = GetConSet("13")
                        imgCust = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(AuthPhoto)))
                    Else
                        imgCust = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(VJPhotoSet & AuthPhoto)))
                    End If
                    imgList_Customers.Images.Add(imgCust) 'Add item to the image list

                    lstviewAuth_Renters.Items.Add(AuthName & " " & AuthSurname)
                    ' Items are appended in row order, so index j is the item just added and its
                    ' ImageIndex is the bitmap added for this row.
                    lstviewAuth_Renters.Items.Item(j_PlanType).ImageIndex = j_PlanType
                    lstviewAuth_Renters.Items.Item(j_PlanType).SubItems.Add(AuthCell)
                    lstviewAuth_Renters.Items.Item(j_PlanType).SubItems.Add(AuthPC)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies a chosen image into the photo folder as &lt;name&gt;&lt;surname&gt;.jpg, re-encoded
    ''' as JPEG, e.g. Ann Lee gives "\Photos\Customers\AnnLee.jpg"; the relative path goes into
    ''' lblPhotoPath, which Save writes to CUST_PHOTO.
    ''' </summary>
    Private Sub AddFromFile()
        'Import the customer image from file.
        WaitCursor()
        Try
            Dim Path As String = GetConSet(1)
            Dim bm_temp As Bitmap
            Dim m_Bitmap As Bitmap
            Dim gr As Graphics
            Dim Result As DialogResult

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' The user selected a file.
                ' Dispose of the old bitmap if there is one.
                If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

                ' Load the new bitmap.
                bm_temp = New Bitmap(OpenFileDialog1.FileName)

                ' Make sure the bitmap uses the correct pixel format.
                m_Bitmap = New Bitmap(bm_temp.Width, bm_temp.Height)
                gr = Graphics.FromImage(m_Bitmap)
                gr.DrawImage(bm_temp, 0, 0, bm_temp.Width, bm_temp.Height)
                gr.Dispose()
                bm_temp.Dispose()
                'Do a test for file existance
                If System.IO.File.Exists(Path & "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg") = True Then
                    'This file exists, i.e. the cust photo has been uploaded before
                    'therefore, write a message to the user
                    Result = MessageBox.Show("This method copies the selected file to the Video Junky file system." & vbNewLine & "This file already exists. Would you like to overwrite it?", "Video Junky Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

                    ' Cancel leaves the existing file and the displayed photo unchanged.
                    If Result = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                End If

                ' Save and display the bitmap.
                Using photo As IO.Stream = IO.File.Create(Path & "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg")
                    m_Bitmap.Save(photo, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using
                ' The saved copy is reloaded from disk so the picture box shows the stored JPEG
                ' through the same path as other photos.
                m_Bitmap.Dispose()
                Me.LoadUnlockedPhoto(Path & "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg")
                Me.lblPhotoPath.Text = "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg"
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding a Photo From File", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the placeholder image, puts the target path in the shared NewCustPhoto and opens the
    ''' capture form without waiting; the Activated handler loads the new file when focus returns
    ''' here.
    ''' </summary>
    Private Sub CapturePhoto()
        WaitCursor()
        Try
            Me.FormRef = "Customer: " & tbxName.Text & " " & tbxSurname.Text & ":" & FormNum
            Me.Text = FormRef
            picCustPhoto.Image = ImgNoPhoto.Image
            'Set the photo location
            NewCustPhoto = "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg"

            AddPhoto = New frmCustomer_CapPhoto
            With AddPhoto
                .ParentRef = FormRef
                .Text = "Capture Customer Photo"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Capture Customer Photo", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the renters form without waiting; the renters it adds show up when the Activated
    ''' handler reloads the list on return.
    ''' </summary>
    Private Sub AuthRenters()
        WaitCursor()
        'First show the add renters form
        Try
            AddRenters = New frmCustomers_AddAuthRenters
            AddRenters.MdiParent = MainForm
            AddRenters.CustRef = CustRef
            AddRenters.ARParentRef = FormRef
            AddRenters.lblAccountHolder.Text = tbxName.Text & " " & tbxSurname.Text
            AddRenters.Show()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Authorized Renters Interface", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the detail boxes, groups and photo commands for editing; Save reverses most of this,
    ''' and Edit is disabled meanwhile.
    ''' </summary>
    Private Sub EditDetails()
        WaitCursor()
        tbxIDNo.ReadOnly = False
        tbxCustAddress.ReadOnly = False
        tbxHomeTel.ReadOnly = False
        tbxFaxNo.ReadOnly = False
        tbxCellNo.ReadOnly = False
        tbxOfficeTel.ReadOnly = False
        tbxEMail.ReadOnly = False
        tbxPIN.ReadOnly = False
        chbActivate_Acc.Enabled = True
        tbxComments.ReadOnly = False
        tbxDOB.Enabled = True
        tbxName.Focus()
        cmdSave.Enabled = True
        cmdCapturePhoto.Enabled = True
        cmdBrowse.Enabled = True
        cmdAddRenters.Enabled = True
        grpCustomerInfo.Enabled = True
        grpAuthRenters.Enabled = True
        grpAccType.Enabled = True
        grpCustomerType.Enabled = True
        grpPin.Enabled = True
        grpAccStatus.Enabled = True
        cmdEdit.Enabled = False
    End Sub

    ''' <summary>
    ''' The plan can only be chosen while the contract box is ticked, matching Save, which reads the
    ''' plan only in that case.
    ''' </summary>
    Private Sub chbContractCust_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbContractCust.CheckedChanged
        If chbContractCust.Checked = True Then
            Me.cmbPlanName.Enabled = True
        Else
            cmbPlanName.Enabled = False
        End If
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        EditDetails()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        CloseForm()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave2.Click
        Save()
    End Sub

    Private Sub cmdCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel2.Click
        CloseForm()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Save()
    End Sub

    Private Sub mnuBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBrowse.Click
        AddFromFile()
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        AddFromFile()
    End Sub

    Private Sub mnuCapturePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCapturePhoto.Click
        CapturePhoto()
    End Sub

    Private Sub cmdCapturePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapturePhoto.Click
        CapturePhoto()
    End Sub

    Private Sub mnuAuthRenters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAuthRenters.Click
        AuthRenters()
    End Sub

    Private Sub cmdAddRenters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRenters.Click
        AuthRenters()
    End Sub

    Private Sub mnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit.Click
        EditDetails()
    End Sub

    ''' <summary>
    ''' Leaving the ID box recalculates the date of birth, overwriting any date already typed
    ''' whenever the first six digits parse as a date.
    ''' </summary>
    Private Sub tbxIDNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxIDNo.Leave
        CalcDOB(tbxIDNo.Text)
    End Sub

End Class
