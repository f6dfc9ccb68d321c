' Shows one user's name, photo and permission checkboxes so they can be edited, and restyles the
' form from a config file. Load applies the styling through SetColourScheme. LoadUserDetails fills
' the name boxes, the photo and every checkbox from the Security and User_Permissions rows that
' match UserID, using SecurityDBConn. Each time the form is activated, it checks NewCustPhoto for
' a newly chosen photo path and shows that photo through LoadUnlockedPhoto. LoadUnlockedPhoto
' keeps the displayed image in m_Bitmap, which is replaced and disposed on each load.
' LoadUserDetails finds the photo through whatever tbxPhotoPath already holds, because it never
' sets that box from the queried row.
#Region "Imports"
Imports System.IO
#End Region

Partial Public Class frmUsers_EditUserInfo
    Inherits System.Windows.Forms.Form

#Region "Form Events"
    ''' <summary>
    ''' Runs once when the form loads: applies the shared XP styling and then the configured colour
    ''' scheme, and forces a normal window state so a minimised or maximised default never carries
    ''' over.
    ''' </summary>
    Private Sub frmUsers_EditUserInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        Me.WindowState = FormWindowState.Normal
        ' Records into FormNum how many MDI children MainForm has at the moment this form loads.
        FormNum = MainForm.MdiChildren.Length
    End Sub

    Private Sub frmUsers_EditUserInfo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    ''' <summary>
    ''' Reads colour settings from Video_Junky.config in the startup folder and applies them to the
    ''' toolbar, the labels and the eight blend panels. Every colour is an HTML-style string, for
    ''' example "#336699" or "Navy". Any failure anywhere in the method goes to AppErrors, and the
    ''' steps after the failing one are skipped.
    ''' </summary>
    Friend Sub SetColourScheme()
        Try
            Dim mySetting As New clsConfigSettingClass
            Dim ctrl As Control
            Dim colour As String

            ' The config file sits next to the executable, so it changes if the application is
            ' started from a different install folder.
            mySetting.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The whole scheme is skipped unless the value equals the string "TRUE", and the form
            ' then keeps its designer colours.
            If mySetting.MyGet("EnableColourScheme") = "TRUE" Then

                ' With a custom toolbar, the toolbar both gets the configured colour and allows
                ' customising. Otherwise only the custom background is switched off, and
                ' EnableCustomize keeps its existing value.
                If mySetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    ' ColorTranslator.FromHtml throws on a string it cannot parse. The Catch then
                    ' takes over, so the fonts and blends below stay unchanged.
                    CommandBar1.BackColor = ColorTranslator.FromHtml(mySetting.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If

                ' Only the direct children of BlendPanel1 get the font colour. Controls inside
                ' nested containers or on BlendPanel2 to BlendPanel8 keep their own fore colours.
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(mySetting.MyGet("FontColour"))
                Next

                ' BlendDir picks one of four gradient directions, and the comparison is an exact
                ' string match.
                colour = mySetting.MyGet("BlendDir")

                ' Each branch gives all eight panels the same StartColour-to-EndColour gradient,
                ' and only the BlendStyle differs. A BlendDir value matching none of the four
                ' names leaves every panel's blend as it was.
                If colour = "Horizontal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                ElseIf colour = "Vertical" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                ElseIf colour = "ForwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                ElseIf colour = "BackwardDiagonal" Then
                    BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                    BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, ColorTranslator.FromHtml(mySetting.MyGet("StartColour")), ColorTranslator.FromHtml(mySetting.MyGet("EndColour")))
                End If

                ' Repaints the form so the new gradients and colours show at once rather than on
                ' the next paint.
                Refresh()
            End If

        Catch myerror As Exception
            ' The context text passed here tells the error log which operation failed on which
            ' form.
            AppErrors(myerror.Message, myerror.Source.ToString, "Setting Colour Scheme", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs every time the form becomes active. It acts only when both name boxes have text and
    ''' NewCustPhoto differs from the default no-photo path.
    ''' </summary>
    Private Sub frmUsers_EditUserInfo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try
            ' VB's And evaluates both sides, and both boxes must be non-empty for a new photo to
            ' be picked up.
            If tbxName.Text <> "" And tbxSurname.Text <> "" Then
                If NewCustPhoto <> "\Photos\System Photos\No Photo2.png" Then
                    Dim ConPath As String
                    ' ConPath is joined directly to the relative photo path, so NewCustPhoto is
                    ' expected to begin with a backslash, the same as the default "\Photos\..."
                    ' value does.
                    ConPath = GetConSet(1)

                    picCustPhoto.Refresh()
                    ' If the file does not exist yet, NewCustPhoto is left as it is, so the load
                    ' is tried again on the next activation.
                    If File.Exists(ConPath & NewCustPhoto) = True Then
                        LoadUnlockedPhoto(ConPath & NewCustPhoto)
                        ' The box keeps the relative path rather than ConPath plus the path, which
                        ' is the form LoadUserDetails joins to ConPath again.
                        tbxPhotoPath.Text = NewCustPhoto
                        ' Clearing NewCustPhoto stops later activations from reloading the same
                        ' photo.
                        NewCustPhoto = ""
                    End If
                End If
            End If
        Catch myerror As Exception
            AppErrors(myerror.Message, myerror.Source.ToString, "Giving Edit User Details Interface Focus", Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions are not caught here, such as a missing file or bytes that are not an image. They
    ''' propagate to the caller, and both callers in this form wrap the call in Try. GDI+ needs the
    ''' stream behind a stream-built Bitmap to stay alive, which is why the picture is copied into a
    ''' fresh bitmap. Because of the copy, neither the file nor the MemoryStream is tied to the
    ''' image on screen.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the picture into a temporary variable.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Dispose the old bitmap if there is one.
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()

        ' Make a new bitmap.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)

        ' Copy the picture into the new Bitmap.
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        ' Giving the width and height explicitly draws the picture at its pixel size instead of
        ' scaling it by its stored DPI. A 640x480 photo fills the 640x480 m_Bitmap exactly.
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()

        ' Dispose the bm object.
        bm.Dispose()

        ' Display the result.
        picCustPhoto.Image = m_Bitmap
        ' StretchImage scales the copy to the box size without keeping the aspect ratio, so a
        ' 640x480 photo in a square box appears squashed.
        picCustPhoto.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' Loads the user whose ID is in UserID. The Security row gives the name, surname and username,
    ''' and the User_Permissions row sets each checkbox. If no Security row matches, nothing is
    ''' changed, not even the permissions.
    ''' </summary>
    Friend Sub LoadUserDetails()
        WaitCursor()

        Try
            Dim ConPath As String = GetConSet(1)
            Dim sql As String
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet

            ' OleDb placeholders are positional, so the parameter name added below is only a
            ' label. The single "?" takes the first parameter in the collection.
            sql = "SELECT * FROM Security WHERE UserID = ?"
            da = New OleDb.OleDbDataAdapter(sql, SecurityDBConn)
            da.SelectCommand.Parameters.AddWithValue("UserID", UserID)
            ds = New DataSet()
            da.Fill(ds)

            ' Only the first matching row is read, so any duplicate rows for the same UserID are
            ' ignored.
            If ds.Tables(0).Rows.Count > 0 Then
                tbxName.Text = NullHelper(ds.Tables(0).Rows(0).Item("Name"))
                tbxSurname.Text = NullHelper(ds.Tables(0).Rows(0).Item("surname"))
                ' The photo path comes from tbxPhotoPath as it stands, not from the Security row.
                ' A path that resolves to no file falls through to the username check.
                If File.Exists(ConPath & tbxPhotoPath.Text) = True Then
                    LoadUnlockedPhoto(ConPath & tbxPhotoPath.Text)
                Else
                    ' UCase makes the check case-insensitive, so "vj user" also gets the built-in
                    ' image. For any other user without a photo file, picCustPhoto keeps whatever
                    ' image it already shows.
                    If UCase(NullHelper(ds.Tables(0).Rows(0).Item("username"))) = "VJ USER" Then
                        picCustPhoto.Image = Me.ImgVJUser.Image
                    End If
                End If

                ' Only the command text changes. The adapter keeps its UserID parameter, so the
                ' permissions query filters on the same user without binding it again.
                sql = "SELECT * FROM User_Permissions WHERE UserID = ?"
                da.SelectCommand.CommandText = sql

                ' A fresh DataSet makes Tables(0) the permissions result rather than the Security
                ' table filled above.
                Dim ds2 As New DataSet()
                da.Fill(ds2)

                ' With no permissions row for this user, every checkbox keeps its current state.
                If ds2.Tables(0).Rows.Count > 0 Then

                    ' Each column value is assigned straight to Checked through VB's implicit
                    ' conversion. A DBNull cannot become a Boolean and throws, which jumps to the
                    ' Catch and leaves every checkbox after that column unchanged.
                    chbImportCustData.Checked = ds2.Tables(0).Rows(0).Item("ImportCustData")
                    chbImportRentalData.Checked = ds2.Tables(0).Rows(0).Item("ImportRentalData")
                    chbLockVJ.Checked = ds2.Tables(0).Rows(0).Item("LockVJ")

                    chbCreateCust.Checked = ds2.Tables(0).Rows(0).Item("CreateCust")
                    chbEditCust.Checked = ds2.Tables(0).Rows(0).Item("EditCust")
                    chbContractPayments.Checked = ds2.Tables(0).Rows(0).Item("ContractPayments")
                    chbCustomerTypes.Checked = ds2.Tables(0).Rows(0).Item("CustomerTypes")
                    chbAdjustCustBal.Checked = ds2.Tables(0).Rows(0).Item("AdjustCustBal")
                    chbCreateContractPlan.Checked = ds2.Tables(0).Rows(0).Item("CreateContractPlan")
                    chbEditContractPlan.Checked = ds2.Tables(0).Rows(0).Item("EditContractPlan")
                    ' Column names do not always match checkbox names, as with CheckCustBDay here
                    ' and FindRentalByTag or VoidTransactions below. Any rename has to be made in
                    ' the pair, not by pattern.
                    chbCheckBirthdays.Checked = ds2.Tables(0).Rows(0).Item("CheckCustBDay")
                    chbNewCustWhishlist.Checked = ds2.Tables(0).Rows(0).Item("NewCustWhishlist")
                    chbEditCustWhishlist.Checked = ds2.Tables(0).Rows(0).Item("EditCustWhishlist")
                    chbPayFines.Checked = ds2.Tables(0).Rows(0).Item("Payfines")
                    chbDeleteFines.Checked = ds2.Tables(0).Rows(0).Item("DeleteFines")
                    chbRegFingerprint.Checked = ds2.Tables(0).Rows(0).Item("RegFingerprint")

                    chbCreateRental.Checked = ds2.Tables(0).Rows(0).Item("CreateRental")
                    chbEditRental.Checked = ds2.Tables(0).Rows(0).Item("EditRental")
                    chbRentalTypes.Checked = ds2.Tables(0).Rows(0).Item("RentalTypes")
                    chbCreateRenCat.Checked = ds2.Tables(0).Rows(0).Item("CreateRenCat")
                    chbEditRenCat.Checked = ds2.Tables(0).Rows(0).Item("EditRenCat")
                    chbMoveRenCat.Checked = ds2.Tables(0).Rows(0).Item("MoveRenCat")
                    chbChangeTagNo.Checked = ds2.Tables(0).Rows(0).Item("ChangeTagNo")
                    chbFindRental.Checked = ds2.Tables(0).Rows(0).Item("FindRentalByTag")
                    chbManageGenres.Checked = ds2.Tables(0).Rows(0).Item("ManageGenres")
                    chbTransferRentals.Checked = ds2.Tables(0).Rows(0).Item("TransferRentals")
                    chbViewTransfers.Checked = ds2.Tables(0).Rows(0).Item("ViewTransfers")
                    chbAddComingSoonTitles.Checked = ds2.Tables(0).Rows(0).Item("AddComingSoon")
                    chbViewEditComingSoon.Checked = ds2.Tables(0).Rows(0).Item("EditComingSoon")
                    chbPlayTrailers.Checked = ds2.Tables(0).Rows(0).Item("PlayTrailers")
                    chbAutoMapTrailersnCovers.Checked = ds2.Tables(0).Rows(0).Item("AutoMapTrailersnCovers")

                    chbAddSuppliers.Checked = ds2.Tables(0).Rows(0).Item("AddSuppliers")
                    chbViewEditSuppliers.Checked = ds2.Tables(0).Rows(0).Item("EditSuppliers")
                    chbManageProductTypes.Checked = ds2.Tables(0).Rows(0).Item("ManageProdTypes")
                    chbAddProducts.Checked = ds2.Tables(0).Rows(0).Item("AddProducts")
                    chbViewEditProducts.Checked = ds2.Tables(0).Rows(0).Item("EditProducts")
                    chbAdjustStockLevels.Checked = ds2.Tables(0).Rows(0).Item("AdjustStocks")
                    chbReceiveStock.Checked = ds2.Tables(0).Rows(0).Item("ReceiveStocks")

                    chbNewRenTrans.Checked = ds2.Tables(0).Rows(0).Item("NewRenTrans")
                    chbVoidRenTrans.Checked = ds2.Tables(0).Rows(0).Item("VoidTransactions")
                    chbSwopRentalItem.Checked = ds2.Tables(0).Rows(0).Item("SwopRentalItem")
                    chbFastReturns.Checked = ds2.Tables(0).Rows(0).Item("FastReturns")
                    chbBulkReturns.Checked = ds2.Tables(0).Rows(0).Item("BulkReturns")
                    chbCustReturns.Checked = ds2.Tables(0).Rows(0).Item("CustReturns")
                    chbUnreturnRental.Checked = ds2.Tables(0).Rows(0).Item("UnreturnRental")

                    chbNewReservation.Checked = ds2.Tables(0).Rows(0).Item("NewReservation")
                    chbEditReservation.Checked = ds2.Tables(0).Rows(0).Item("EditReservation")
                    chbPrintReceipts.Checked = ds2.Tables(0).Rows(0).Item("PrintReceipts")

                    chbNewSale.Checked = ds2.Tables(0).Rows(0).Item("NewSale")
                    chbVoidSale.Checked = ds2.Tables(0).Rows(0).Item("VoidSale")

                    chbOptions.Checked = ds2.Tables(0).Rows(0).Item("Options")
                    chbCreatePromo.Checked = ds2.Tables(0).Rows(0).Item("CreatePromo")
                    chbEditPromo.Checked = ds2.Tables(0).Rows(0).Item("EditPromo")
                    chbCreateUsers.Checked = ds2.Tables(0).Rows(0).Item("CreateUsers")
                    chbEditUsers.Checked = ds2.Tables(0).Rows(0).Item("EditUsers")
                    chbPrintBClbls.Checked = ds2.Tables(0).Rows(0).Item("BarcodeLabelPrinter")
                    chbVjErrViewer.Checked = ds2.Tables(0).Rows(0).Item("ErrorViewer")
                    chbSendSMS.Checked = ds2.Tables(0).Rows(0).Item("SendSMS")
                    chbReadSMS.Checked = ds2.Tables(0).Rows(0).Item("ReadSMS")
                    chbCreateSMSTemplates.Checked = ds2.Tables(0).Rows(0).Item("CreateSMSTemplates")

                    chbBackupDB.Checked = ds2.Tables(0).Rows(0).Item("BackupDB")
                    chbRestoreDB.Checked = ds2.Tables(0).Rows(0).Item("RestoreDB")
                    chbCompact.Checked = ds2.Tables(0).Rows(0).Item("Compact")
                    chbChangeDBPWds.Checked = ds2.Tables(0).Rows(0).Item("ChangeDBPWds")

                    ' The report permissions are stored in columns prefixed with Rpt, while their
                    ' checkboxes drop the prefix.
                    chbCust.Checked = ds2.Tables(0).Rows(0).Item("RptCust")
                    chbRentals.Checked = ds2.Tables(0).Rows(0).Item("RptRentals")
                    chbReserve.Checked = ds2.Tables(0).Rows(0).Item("RptReserve")
                    chbTrans.Checked = ds2.Tables(0).Rows(0).Item("RptTrans")
                    chbRevenue.Checked = ds2.Tables(0).Rows(0).Item("RptRevenue")

                End If ' End of Permissions (ds2)
            End If

        Catch myerror As Exception
            ' Any failure in either query or in the checkbox assignments is reported under
            ' "Loading Users Permissions". This includes the Security query, even though the label
            ' names only permissions.
            AppErrors(myerror.Message, myerror.Source.ToString, "Loading Users Permissions", Name.ToString)
        End Try
    End Sub
#End Region
End Class
