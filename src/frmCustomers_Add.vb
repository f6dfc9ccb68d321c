' Collects a new customer's details, checks that the customer is not already on file, and inserts
' one row into VJ_CUSTOMERS. After a successful save the entry fields are locked, and the form
' opens child MDI windows for authorised renters and contract payments keyed by the new CustRef.
' Photos come from a file or from a capture window. Each photo is stored as NameSurname.jpg under
' the configured base path, and its relative path sits in lblPhotoPath until the save. The
' Activated event ties the flow together: when focus returns from a child window it loads any
' captured photo and refreshes the renters list.
Option Explicit On 


Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmCustomers_Add
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Child windows are kept in fields so they stay referenced while shown as MDI children of
    ''' MainForm.
    ''' </summary>
    Private AddPhoto As frmCustomer_CapPhoto
    Private AddRenters As frmCustomers_AddAuthRenters
    Private ContractPayment As frmContractPayment

    ''' <summary>
    ''' Caption and identifier built by CapturePhoto from the name and FormNum; the capture and
    ''' renters windows receive it as their parent reference.
    ''' </summary>
    Public FormRef As String
    Public FormNum As String

    ''' <summary>
    ''' Bitmap shown in picCustPhoto, owned by LoadUnlockedPhoto, which disposes the previous one
    ''' before replacing it.
    ''' </summary>
    Private m_Bitmap As Bitmap
    Private CustRef As String


    Private Sub frmCustomers_Add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
    End Sub

    ''' <summary>
    ''' Runs each time focus returns to this form, for example after the capture or renters window.
    ''' This is how results from those windows reach this one.
    ''' </summary>
    Private Sub frmCustomers_Add_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If tbxName.Text <> "" And tbxSurname.Text <> "" Then
                Dim BasePath As String
                ' GetConSet("13") is the same setting LoadRentersList uses as the fallback photo
                ' file, so nothing is loaded while NewCustPhoto holds that value.
                If NewCustPhoto <> GetConSet("13") Then
                    BasePath = GetConSet(1)
                    picCustPhoto.Refresh()
                    If System.IO.File.Exists(BasePath & NewCustPhoto) = True Then
                        LoadUnlockedPhoto(BasePath & NewCustPhoto)
                        lblPhotoPath.Text = NewCustPhoto
                        ' Clearing the pending path stops later activations from reloading the
                        ' photo; an empty name makes the path a folder, for which File.Exists
                        ' returns False.
                        NewCustPhoto = ""
                    End If
                End If

                ' Once the customer is saved, the renters list is reloaded so rows added in the
                ' renters window show when this form is activated again.
                If CustRef <> "" Then
                    LoadRentersList()
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Giving The Interface Focus", Me.Name.ToString)
        End Try
    End Sub


#Region "------ Sub & Functions"

    ''' <summary>
    ''' Reads display settings from Video_Junky.config in the application folder; every colour is an
    ''' HTML colour string converted with ColorTranslator.FromHtml.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim bcConfigSettingClass As New clsConfigSettingClass
            Dim Ctl As Control
            bcConfigSettingClass.DocumentName = Application.StartupPath & "\" & "Video_Junky.config"
            With bcConfigSettingClass
                If .MyGet("EnableColourScheme") = "TRUE" Then
                    ' The toolbar colour is applied only when both the global switch and the
                    ' customer toolbar switch are "TRUE"; other values leave the default
                    ' background.
                    If .MyGet("CustomerToolBar") = "TRUE" Then
                        CommandBar1.CustomBackground = True
                        CommandBar1.EnableCustomize = True
                        CommandBar1.BackColor = ColorTranslator.FromHtml(.MyGet("ToolbarColour"))
                    Else
                        CommandBar1.CustomBackground = False
                    End If
                    For Each Ctl In BlendPanel1.Controls
                        Ctl.ForeColor = ColorTranslator.FromHtml(.MyGet("FontColour"))
                    Next
                    Dim strBrushDir As String = .MyGet("BlendDir")
                    ' A BlendDir value other than the four listed leaves the panel's existing
                    ' blend unchanged.
                    Select Case strBrushDir
                        Case "Horizontal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "Vertical"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "ForwardDiagonal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                        Case "BackwardDiagonal"
                            BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(.MyGet("StartColour")), ColorTranslator.FromHtml(.MyGet("EndColour")))
                    End Select
                    Me.Refresh()
                End If
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first six characters of the ID number as year, month and day, two digits each. For
    ''' example, an ID starting 850312 gives the string 12/03/85, and the result is written into the
    ''' masked date box in dd/MM/yyyy form.
    ''' </summary>
    Private Sub CalcDOB(ByVal ID As String)
        Try
            Dim mMonth, mDay, mYear As String
            Dim mDOB As Date
            ' IDs shorter than six characters are ignored and the date box is left as it was.
            If ID <> "" And ID.Length >= 6 Then
                mYear = Mid$(ID, 1, 2)
                mMonth = Mid$(ID, 3, 2)
                mDay = Mid$(ID, 5, 2)
                If Not IsDate(mDay & "/" & mMonth & "/" & mYear) Then
                    MessageBox.Show("The first 6 digits of the ID number is not a valid date of birth.", "Video Junky: Calculation Date of Birth", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                mDOB = CDate(mDay & "/" & mMonth & "/" & mYear)
                ' The mask is removed so the whole existing text can be selected and deleted, then
                ' restored before the formatted date is inserted through SelText.
                tbxDOB.Mask = ""
                tbxDOB.SelStart = 0
                tbxDOB.SelLength = 30
                tbxDOB.SelText = ""
                tbxDOB.Mask = "##/##/####"
                tbxDOB.SelText = Format(mDOB, "dd/MM/yyyy")
            End If

        Catch ex As Exception
            AppErrors("Invalid ID Number: " & ex.Message, ex.Source.ToString, "Calculating Date Of Birth", Me.Name.ToString)
        End Try
    End Sub

#Region "------ Loading Interface"

    ''' <summary>
    ''' Binds the plan combo to VJ_CONTRACT_PLANS with PLAN_ID as its value, which OK reads as
    ''' SelectedValue.
    ''' </summary>
    Friend Sub LoadContractPlans()
        Try
            Dim sqlQuery As String = "SELECT PLAN_ID, PLAN_NAME FROM VJ_CONTRACT_PLANS"
            Dim DataAdapter As New OleDb.OleDbDataAdapter(sqlQuery, VJDBConn)
            Dim MyDataSet As New DataSet()
            DataAdapter.Fill(MyDataSet)
            cmbPlanName.DataSource = MyDataSet.Tables(0)
            cmbPlanName.DisplayMember = "PLAN_NAME"
            cmbPlanName.ValueMember = "PLAN_ID"
            ' With no plans defined, the contract option is switched off and disabled, so OK
            ' always saves PLAN_ID as 0.
            If cmbPlanName.Items.Count = 0 Then
                chbContractCust.Checked = False
                chbContractCust.Enabled = False
            End If

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Contract Plans", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only DisplayMember is set; OK saves the combo's Text, so the ListItem text is what goes into
    ''' CUST_TYPE.
    ''' </summary>
    Friend Sub LoadCustomerTypes()
        Try
            Dim sqlQuery As String = "SELECT * FROM  VJ_LIST_LOOKUPS WHERE Type = 'CustType'"
            Dim DataAdapter As New OleDb.OleDbDataAdapter(sqlQuery, VJDBConn)
            Dim MyDataSet As New DataSet()
            DataAdapter.Fill(MyDataSet)
            cmbCustType.DataSource = MyDataSet.Tables(0)
            cmbCustType.DisplayMember = "ListItem"
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Customer Types", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The file is drawn onto a new bitmap and the original is disposed so the file is not kept
    ''' locked. That lets AddFromFile later overwrite the same file. The previous copy in m_Bitmap
    ''' is disposed once the new file is read.
    ''' </summary>
    Friend Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Reading all the bytes first closes the file before the image is decoded from memory.
        Dim original_bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        If m_Bitmap Is Nothing = False Then
            m_Bitmap.Dispose()
        End If
        m_Bitmap = New Bitmap(original_bm.Width, original_bm.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(original_bm, 0, 0, original_bm.Width, original_bm.Height)
        gr.Dispose()
        original_bm.Dispose()
        picCustPhoto.Image = m_Bitmap
    End Sub

    ''' <summary>
    ''' Photo and save actions need both names, because the photo file name is built from name plus
    ''' surname.
    ''' </summary>
    Private Sub CheckName_Surname()
        If tbxName.Text = "" Or tbxSurname.Text = "" Then
            cmdAddPhoto.Enabled = False
            cmdAddPhotoFromFile.Enabled = False
            cmdOK1.Enabled = False
            cmdOK.Enabled = False
            mnuSave.Enabled = False
            mnuCapturePhoto.Enabled = False
            mnuBrowse.Enabled = False
        Else
            cmdAddPhoto.Enabled = True
            cmdAddPhotoFromFile.Enabled = True
            cmdOK1.Enabled = True
            cmdOK.Enabled = True
            mnuSave.Enabled = True
            mnuCapturePhoto.Enabled = True
            mnuBrowse.Enabled = True
        End If
    End Sub

    Private Sub Cancel()
        WaitCursor()
        Me.Close()
    End Sub

#End Region

#Region "------ Saving Details "

    ''' <summary>
    ''' A match on both name and surname, or on the ID number alone, counts as an existing customer.
    ''' The local CustRef hides the form field, so this check never changes the saved reference.
    ''' </summary>
    Private Function DoesCustExist(ByRef FirstName As String, ByRef SurName As String, ByRef ID As String) As Boolean
        Dim CustRef As String
        Dim cmd As String = "SELECT CUST_REF FROM VJ_CUSTOMERS WHERE ((CUST_NAME = ?) AND (CUST_SURNAME = ?))  OR (CUST_ID_NO = ?) "
        Dim VJCmd As New OleDb.OleDbCommand(cmd, VJDBConn)
        VJCmd.Parameters.AddWithValue("@CUST_NAME", FirstName)
        VJCmd.Parameters.AddWithValue("@CUST_SURNAME", SurName)
        VJCmd.Parameters.AddWithValue("@CUST_ID_NO", ID)
        ' ExecuteScalar gives Nothing when no row matches; VB compares Nothing equal to "", so
        ' that case returns False.
        CustRef = VJCmd.ExecuteScalar
        If CustRef = "" Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Validates the required fields, rejects duplicates, inserts the customer and then switches
    ''' the form into post-save mode. Every early exit leaves the form editable.
    ''' </summary>
    Private Sub OK()
        WaitCursor()
        Try
            ' Name, surname, ID number and address are checked in that order; the first empty one
            ' gets focus and a balloon message, and the save stops there.
            If tbxName.Text = "" Then
                tbxName.Focus()
                BallonError("Missing info", "Please enter the customers name", tbxName)
                Exit Sub
            End If
            If tbxSurname.Text = "" Then
                tbxSurname.Focus()
                BallonError("Missing info", "Please enter the customers surname", tbxSurname)
                Exit Sub
            End If
            If tbxIDNo.Text = "" Then
                tbxIDNo.Focus()
                BallonError("Missing info", "Please enter the customers ID number", tbxIDNo)
                Exit Sub
            End If
            If tbxCustAddress.Text = "" Then
                tbxCustAddress.Focus()
                BallonError("Missing info", "Please enter the customers address", tbxCustAddress)
                Exit Sub
            End If

            Dim DoesExist As Boolean
            DoesExist = DoesCustExist(tbxName.Text, tbxSurname.Text, tbxIDNo.Text)
            If DoesExist = True Then
                BallonError("Video Junky", "This customer already exists.", tbxName)
                Exit Sub
            End If

            ' A non-contract customer is stored with PLAN_ID 0.
            Dim ContractPlanID As Integer = 0
            If chbContractCust.Checked = True Then
                ContractPlanID = cmbPlanName.SelectedValue
            End If

            Dim mDOB, strSql As String
            ' ClipText drops the mask literals, so a box showing 12/03/1985 gives 12031985, which
            ' is rebuilt as 12/03/1985 before IsDate checks it.
            If tbxDOB.ClipText <> "" Then
                mDOB = Mid$(tbxDOB.ClipText, 1, 2) & "/" & Mid$(tbxDOB.ClipText, 3, 2) & "/" & Mid$(tbxDOB.ClipText, 5, 4)
                If IsDate(mDOB) = False Then
                    MessageBox.Show("The date of birth is not a valid date.", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' OleDb binds ? placeholders by position, not by name. This statement has 20
                ' placeholders including CUST_DOB, and the other has 19 without it, so the
                ' parameters below must be added in exactly the column order.
                strSql = "INSERT INTO VJ_CUSTOMERS (CUST_NAME,CUST_SURNAME,CUST_ID_NO,CUST_ADDRESS,CUST_HOME_TEL, " & _
                                " CUST_CELL_TEL,CUST_FAX_TEL,CUST_OFF_NO,CUST_EMAIL,CUST_DOB,JOIN_DTE, " & _
                                " CUST_PHOTO,CUST_PIN,PC_NAME,CUST_COMMENTS,LAST_UPD_PSN,ACC_STATUS, " & _
                                " CUST_TYPE,CONTRCT_CUST, PLAN_ID) " & _
                                "Values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Else
                strSql = "INSERT INTO VJ_CUSTOMERS (CUST_NAME,CUST_SURNAME,CUST_ID_NO,CUST_ADDRESS,CUST_HOME_TEL, " & _
                                " CUST_CELL_TEL,CUST_FAX_TEL,CUST_OFF_NO,CUST_EMAIL,JOIN_DTE, " & _
                                " CUST_PHOTO,CUST_PIN,PC_NAME,CUST_COMMENTS,LAST_UPD_PSN,ACC_STATUS, " & _
                                " CUST_TYPE,CONTRCT_CUST, PLAN_ID) " & _
                                "Values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            End If
            Dim VJCmd As New OleDb.OleDbCommand(strSql, VJDBConn)
            With VJCmd.Parameters
                .AddWithValue("@CUST_NAME", tbxName.Text)
                .AddWithValue("@CUST_SURNAME", tbxSurname.Text)
                .AddWithValue("@CUST_ID_NO", tbxIDNo.Text)
                .AddWithValue("@CUST_ADDRESS", tbxCustAddress.Text)
                .AddWithValue("@CUST_HOME_TEL", tbxHomeTel.Text)
                .AddWithValue("@CUST_CELL_TEL", tbxCellNo.Text)
                .AddWithValue("@CUST_FAX_TEL", tbxFaxNo.Text)
                .AddWithValue("@CUST_OFF_NO", tbxOfficeTel.Text)
                .AddWithValue("@CUST_EMAIL", tbxEMail.Text)
                ' The DOB parameter is added only when the insert includes CUST_DOB, keeping it
                ' between CUST_EMAIL and JOIN_DTE so the positions line up.
                If tbxDOB.ClipText <> "" Then
                    .AddWithValue("@CUST_DOB", mDOB)
                End If
                ' The join date is today's date as a short date string.
                .AddWithValue("@JOIN_DTE", FormatDateTime(Now, DateFormat.ShortDate))
                ' The relative photo path set by AddFromFile or by Activated; it stays as the
                ' label's existing text when no photo was chosen.
                .AddWithValue("@CUST_PHOTO", lblPhotoPath.Text)
                .AddWithValue("@CUST_PIN", tbxPIN.Text)
                .AddWithValue("@PC_NAME", System.Windows.Forms.SystemInformation.ComputerName)
                .AddWithValue("@CUST_COMMENTS", tbxComments.Text)
                ' Concatenating with "" turns a Nothing user name into an empty string.
                .AddWithValue("@LAST_UPD_PSN", CurrUser & "")
                .AddWithValue("@ACC_STATUS", chbActivate_Acc.Checked)
                .AddWithValue("@CUST_TYPE", cmbCustType.Text)
                .AddWithValue("@CONTRCT_CUST", chbContractCust.Checked)
                .AddWithValue("@PLAN_ID", ContractPlanID)
            End With
            Dim RowsAdded As Int16 = VJCmd.ExecuteNonQuery
            ' @@IDENTITY is read on the same connection straight after the insert, giving the key
            ' of the row just added.
            Dim VJCmdRef As New OleDb.OleDbCommand("SELECT @@IDENTITY", VJDBConn)
            CustRef = VJCmdRef.ExecuteScalar

            ' After the save the data-entry groups and photo actions are locked, and the renters
            ' and contract payment actions, which need CustRef, are enabled.
            grpCustomerInfo.Enabled = False
            grpAccStatus.Enabled = False
            grpAccType.Enabled = False
            grpCustomerType.Enabled = False
            grpPin.Enabled = False
            tbxComments.Enabled = False
            cmdOK1.Enabled = False
            cmdAddPhoto.Enabled = False
            cmdAddPhotoFromFile.Enabled = False
            cmdAddRenters.Enabled = True
            cmdContractPayment.Enabled = True

            mnuSave.Enabled = False
            mnuCapturePhoto.Enabled = False
            mnuBrowse.Enabled = False
            mnuAuthRenters.Enabled = True
            mnuContractPayment.Enabled = True
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Customers Details", Me.Name.ToString)
        End Try

    End Sub

#End Region

#Region "------ Loading Photos"

    Private Sub LoadRentersList()
        WaitCursor()

        Try
            Dim saAuthName, saAuthSurname, saAuthPhoto, saAuthCellFull As String
            Dim DA As OleDb.OleDbDataAdapter
            Dim DS As DataSet
            Dim saAuthCell, FullPhotoPath As String
            Dim contact As Long
            Dim BasePath, PhotoFound As String

            lstviewAuth_Renters.Items.Clear()
            imgList_Customers.Images.Clear()

            BasePath = GetConSet(1)

            DA = New OleDb.OleDbDataAdapter("Select * From VJ_AUTH_RENTERS Where (CUST_REF = ?)", VJDBConn)
            ' CustRef must hold a number here; it is converted to Long for the CUST_REF parameter.
            DA.SelectCommand.Parameters.AddWithValue("@CUST_REF", CLng(CustRef))
            DS = New DataSet
            DA.Fill(DS)
            contact = DS.Tables(0).Rows.Count
            'load list
            If contact > 0 Then

                Dim bm As Bitmap
                For I As Integer = 0 To DS.Tables(0).Rows.Count - 1
                    saAuthName = DS.Tables(0).Rows(I).Item("AUTH_NAME")
                    saAuthSurname = DS.Tables(0).Rows(I).Item("AUTH_SURNAME")
                    ' Photo, cell and AUTH_PERNTL_CONTROL values are passed through NullHelper
                    ' before use.
                    saAuthPhoto = NullHelper(DS.Tables(0).Rows(I).Item("AUTH_PHOTO"))
                    saAuthCell = NullHelper(DS.Tables(0).Rows(I).Item("AUTH_CELL"))
                    saAuthCellFull = NullHelper(DS.Tables(0).Rows(I).Item("AUTH_PERNTL_CONTROL"))

                    ' A missing photo file is replaced by the image at GetConSet("13"), used as a
                    ' full path without BasePath.
                    If System.IO.File.Exists(BasePath & saAuthPhoto) = False Then
                        PhotoFound = GetConSet("13")
                        bm = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(PhotoFound)))
                    Else
                        bm = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(BasePath & saAuthPhoto)))
                    End If
                    ' Images are added in row order, so row I's picture is at index I, which the
                    ' ImageIndex below relies on.
                    imgList_Customers.Images.Add(bm)

                    lstviewAuth_Renters.Items.Add(saAuthName & " " & saAuthSurname)
                    lstviewAuth_Renters.Items(I).ImageIndex = I
                    ' The sub-items fill the list's second and third columns with the cell number
                    ' and the AUTH_PERNTL_CONTROL value.
                    lstviewAuth_Renters.Items(I).SubItems.Add(saAuthCell)
                    lstviewAuth_Renters.Items(I).SubItems.Add(saAuthCellFull)
                Next
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Authorized Renters List", Me.Name.ToString)
        End Try
    End Sub


#End Region

#Region "------ Adding Photo"

    ''' <summary>
    ''' Copies a chosen image into the photo store as a JPEG named from the customer's names. For
    ''' example, Ann Lee becomes \Photos\Customers\AnnLee.jpg under the base path, and that relative
    ''' path goes into lblPhotoPath for OK to save.
    ''' </summary>
    Private Sub AddFromFile()
        WaitCursor()
        Try
            Dim basepath As String = GetConSet(1)
            Dim dr As DialogResult
            Dim im As Bitmap
            If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim old_bm As Bitmap
                Dim gr As Graphics
                Dim new_bm As Bitmap = Nothing

                If new_bm Is Nothing = False Then
                    new_bm.Dispose()
                End If

                ' The source image is redrawn onto a new bitmap and then disposed, so the chosen
                ' file is not held open while the copy is written.
                im = New Bitmap(Me.OpenFileDialog1.FileName)
                new_bm = New Bitmap(im.Width, im.Height)
                gr = Graphics.FromImage(new_bm)
                gr.DrawImage(im, 0, 0, im.Width, im.Height)
                gr.Dispose()
                im.Dispose()

                ' If the target file already exists the user is asked first; choosing Cancel keeps
                ' the existing file and leaves the shown photo as it was.
                If System.IO.File.Exists(basepath & "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg") = True Then
                    dr = MessageBox.Show("This method copies the selected file to the Video Junky file system." & vbCrLf & _
                                "This file already exists. Would you like to overwrite it?", "Video Junky Warning", _
                                MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                    If dr = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                End If

                Using photo As IO.Stream = IO.File.Create(basepath & "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg")
                    ' The image is saved as JPEG whatever the source format.
                    new_bm.Save(photo, Imaging.ImageFormat.Jpeg)
                End Using
                ' Loading through LoadUnlockedPhoto keeps the new file unlocked, so a later browse
                ' or capture can overwrite it.
                Me.LoadUnlockedPhoto(basepath & "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg")
                lblPhotoPath.Text = "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg"
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Adding Photo From File", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the capture window and leaves a placeholder in the picture box. The expected file path
    ''' is stored in NewCustPhoto so that Activated can load the picture once this form regains
    ''' focus.
    ''' </summary>
    Private Sub CapturePhoto()
        WaitCursor()
        Try
            ' With name Ann and surname Lee, FormRef becomes "New Customer: Ann Lee:" followed by
            ' FormNum; it also becomes this window's caption.
            Me.FormRef = "New Customer: " & tbxName.Text & " " & tbxSurname.Text & ":" & FormNum
            Me.Text = Me.FormRef
            picCustPhoto.Image = ImgNoPhoto.Image
            NewCustPhoto = "\Photos\Customers\" & tbxName.Text & tbxSurname.Text & ".jpg"
            AddPhoto = New frmCustomer_CapPhoto
            With AddPhoto
                .ParentRef = Me.FormRef
                .Text = "Capture Customer Photo"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Capture Photo Interface", Me.Name.ToString)
        End Try
    End Sub

#End Region

#Region "------ Authorized Renters "

    ''' <summary>
    ''' Opens the renters window for the saved customer, passing CustRef and FormRef; OK enables the
    ''' button and menu item that reach here.
    ''' </summary>
    Private Sub AuthRenters()
        WaitCursor()
        Try
            AddRenters = New frmCustomers_AddAuthRenters
            With AddRenters
                .MdiParent = MainForm
                .CustRef = Me.CustRef
                .ARParentRef = Me.FormRef
                .lblAccountHolder.Text = tbxName.Text & " " & tbxSurname.Text
                .Show()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Authorized Renters Interface", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payment window for the saved customer; a CustRef that converts to zero or less is
    ''' refused with a message.
    ''' </summary>
    Private Sub ContractPayments()
        WaitCursor()
        If CDbl(CustRef) <= 0 Then
            MessageBox.Show("Customer does not exist", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ContractPayment = New frmContractPayment
        With ContractPayment
            .MdiParent = MainForm
            .GetCustDetails(CustRef)
            .Show()
        End With
    End Sub

#End Region

#End Region

#Region "------ Name Changed "

    Private Sub tbxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxName.TextChanged
        CheckName_Surname()
    End Sub

    Private Sub tbxSurname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxSurname.TextChanged
        CheckName_Surname()
    End Sub

#End Region

#Region "------ Toolbar & Menu "

    Private Sub cmdAddPhotoFromFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPhotoFromFile.Click
        AddFromFile()
    End Sub

    Private Sub cmdAddPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPhoto.Click
        CapturePhoto()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Cancel()
    End Sub

    Private Sub cmdCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel1.Click
        Cancel()
    End Sub

    Private Sub cmdOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK1.Click
        OK()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        OK()
    End Sub

    Private Sub cmdAddRenters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRenters.Click
        AuthRenters()
    End Sub

    Private Sub cmdContractPayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContractPayment.Click
        ContractPayments()
    End Sub

    Private Sub mnuContractPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContractPayment.Click
        ContractPayments()
    End Sub

    Private Sub mnuAuthRenters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAuthRenters.Click
        AuthRenters()
    End Sub

    Private Sub mnuBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBrowse.Click
        AddFromFile()
    End Sub

    Private Sub mnuCapturePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCapturePhoto.Click
        CapturePhoto()
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Cancel()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        OK()
    End Sub

#End Region

#Region "------ Control Events "

    ''' <summary>
    ''' The plan combo is usable only for contract customers, matching OK, which reads the plan only
    ''' when the box is checked.
    ''' </summary>
    Private Sub chbContractCust_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbContractCust.CheckedChanged
        If chbContractCust.Checked = True Then
            cmbPlanName.Enabled = True
        Else
            cmbPlanName.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Leaving the ID box fills the date of birth from the ID's first six digits.
    ''' </summary>
    Private Sub tbxIDNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxIDNo.Leave
        CalcDOB(tbxIDNo.Text)
    End Sub

#End Region

End Class
