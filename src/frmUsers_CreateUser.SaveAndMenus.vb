Imports System.Data.OleDb

Partial Public Class frmUsers_CreateUser
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Save User Details to the database - Save"
    ''' <summary>
    ''' Save runs in three steps on SecurityDBConn: it checks the required fields, inserts the
    ''' Security row, reads back the new UserID, and then inserts the matching User_Permissions row.
    ''' A permissions row is only written once the Security insert and the ID lookup have both
    ''' succeeded.
    ''' </summary>
    Private Sub Save()
        WaitCursor()
        Dim SaveUserDetailsCommand As OleDbCommand
        Dim RecSaved As Short
        Dim SQLStatement As String
        Dim GetNewUserID As Integer
        Dim GetNewUserIDSQL As OleDbCommand
        Try
            ' The fields are checked in this order: username, password, first name, surname. The
            ' first empty one gets focus and a balloon message, and the method leaves before
            ' touching the database. Only the exact empty string is caught, so a value of spaces
            ' passes. These Exit Sub calls sit inside the Try, so the Finally still restores the
            ' cursor.
            If tbxUsername.Text = "" Then
                tbxUsername.Focus()
                BallonError("Video Junky Security", "Please enter the username", tbxUsername)
                Exit Sub
            End If
            If tbxPassword.Text = "" Then
                tbxPassword.Focus()
                BallonError("Video Junky Security", "Please enter the password", tbxPassword)
                Exit Sub
            End If
            If tbxName.Text = "" Then
                tbxName.Focus()
                BallonError("Video Junky Security", "Please enter the users first name", tbxName)
                Exit Sub
            End If
            If tbxSurname.Text = "" Then
                tbxSurname.Focus()
                BallonError("Video Junky Security", "Please enter the users surname", tbxSurname)
                Exit Sub
            End If

            '        LOGIN DETAILS
            SQLStatement = "INSERT INTO Security ( UserName, NTUserName, [Password], Name, Surname, Access, Pic_Path )  VALUES (?, ?, ?, ?, ?, 'FINE', ?)"
            ' The Access column is always set to the literal 'FINE' in the SQL, so only six
            ' placeholders remain. OLE DB fills "?" placeholders by position and ignores the "@"
            ' names, so the AddWithValue calls must keep the column-list order.
            SaveUserDetailsCommand = New OleDbCommand(SQLStatement, SecurityDBConn)
            SaveUserDetailsCommand.Parameters.AddWithValue("@UserName", tbxUsername.Text)
            ' NTUserName comes from the Windows account running the program, not from anything
            ' typed on the form.
            SaveUserDetailsCommand.Parameters.AddWithValue("@NTUserName", SystemInformation.UserName)
            SaveUserDetailsCommand.Parameters.AddWithValue("@Password", tbxPassword.Text)
            SaveUserDetailsCommand.Parameters.AddWithValue("@Name", tbxName.Text)
            SaveUserDetailsCommand.Parameters.AddWithValue("@Surname", tbxSurname.Text)
            ' Whatever tbxPhotoPath holds is stored, including an empty string when no photo has
            ' been captured.
            SaveUserDetailsCommand.Parameters.AddWithValue("@Pic_Path", tbxPhotoPath.Text)
            RecSaved = SaveUserDetailsCommand.ExecuteNonQuery()

            ' @@IDENTITY returns the last autonumber generated on this connection. It must run on
            ' the same SecurityDBConn right after the Security insert, before any other insert on
            ' that connection, or it returns some other row's ID.
            GetNewUserIDSQL = New OleDbCommand("SELECT @@IDENTITY", SecurityDBConn)
            ' ExecuteScalar returns an Object, which is converted to Integer implicitly here.
            GetNewUserID = GetNewUserIDSQL.ExecuteScalar

            '        ACCESS GRANTED
            SQLStatement = "INSERT INTO User_Permissions  (UserID, ImportCustData, ImportRentalData, LockVJ, CreateCust, EditCust, ContractPayments, " _
            & " AdjustCustBal, CreateContractPlan, EditContractPlan, CreateRental, EditRental, RentalTypes, " _
            & " CreateRenCat, EditRenCat, MoveRenCat, ChangeTagNo, NewRenTrans, SwopRentalItem, FastReturns, BulkReturns, CustReturns, NewReservation, EditReservation, NewCustWhishlist, " _
            & " EditCustWhishlist, Options, CreatePromo, EditPromo, CreateUsers, EditUsers, BackupDB, " _
            & " RestoreDB, Compact, ChangeDBPWds, VoidTransactions, UnreturnRental, " _
            & " RptCust, RptRentals, RptReserve, RptTrans, RptRevenue, CustomerTypes, " _
            & " CheckCustBDay, Payfines, DeleteFines, FindRentalByTag, ManageGenres, " _
            & " TransferRentals, ViewTransfers, AddComingSoon, EditComingSoon, PlayTrailers, " _
            & " AutoMapTrailersnCovers, AddSuppliers, EditSuppliers, ManageProdTypes, AddProducts, EditProducts, " _
            & " AdjustStocks, ReceiveStocks, PrintReceipts, NewSale, VoidSale, BarcodeLabelPrinter, ErrorViewer, RegFingerprint, " _
            & " SendSMS, ReadSMS, CreateSMSTemplates)  VALUES (" & _
            GetNewUserID & ", " & _
            chbImportCustData.Checked & "," & _
            chbImportRentalData.Checked & "," & _
            chbLockVJ.Checked & "," & _
            chbCreateCust.Checked & "," & _
            chbEditCust.Checked & "," & _
            chbContractPayments.Checked & _
            "  ," & chbAdjustCustBal.Checked & ", " & _
            chbCreateContractPlan.Checked & ", " & _
            chbEditContractPlan.Checked & "," & _
            chbCreateRental.Checked & ", " & _
            chbEditRental.Checked & ", " & _
            chbRentalTypes.Checked & _
            "  ," & chbCreateRenCat.Checked & "," & _
            chbEditRenCat.Checked & "," & _
            chbMoveRenCat.Checked & "," & _
            chbChangeTagNo.Checked & "," & _
            chbNewRenTrans.Checked & "," & _
            chbSwopRentalItem.Checked & "," & _
            chbFastReturns.Checked & _
            "  ," & chbBulkReturns.Checked & "," & _
            chbCustReturns.Checked & "," & _
            chbNewReservation.Checked & "," & _
            chbEditReservation.Checked & "," & _
            chbNewCustWhishlist.Checked & _
            "  ," & chbEditCustWhishlist.Checked & "," & _
            chbOptions.Checked & "," & _
            chbCreatePromo.Checked & "," & _
            chbEditPromo.Checked & "," & _
            chbCreateUsers.Checked & "," & _
            chbEditUsers.Checked & "," & _
            chbBackupDB.Checked & _
            "  ," & chbRestoreDB.Checked & "," & _
            chbCompact.Checked & "," & _
            chbChangeDBPWds.Checked & "," & _
            chbVoidRenTrans.Checked & "," & _
            chbUnreturnRental.Checked & _
            "  ," & chbCust.Checked & "," & _
            chbRentals.Checked & "," & _
            chbReserve.Checked & "," & _
            chbTrans.Checked & "," & _
            chbRevenue.Checked & _
            ", " & chbCustomerTypes.Checked & _
            "  ," & chbCheckBirthdays.Checked & "," & _
            chbPayFines.Checked & ", " & _
            chbDeleteFines.Checked & "," & _
            chbFindRental.Checked & ", " & _
            chbManageGenres.Checked & _
            "  ," & chbTransferRentals.Checked & "," & _
            chbViewTransfers.Checked & "," & _
            chbAddComingSoonTitles.Checked & "," & _
            chbViewEditComingSoon.Checked & "," & _
            chbPlayTrailers.Checked & _
            "  ," & chbAutoMapTrailersnCovers.Checked & "," & _
            chbAddSuppliers.Checked & "," & _
            chbViewEditSuppliers.Checked & "," & _
            chbManageProductTypes.Checked & "," & _
            chbAddProducts.Checked & "," & _
            chbViewEditProducts.Checked & _
            "  ," & chbAdjustStockLevels.Checked & "," & _
            chbReceiveStock.Checked & "," & _
            chbPrintReceipts.Checked & "," & _
            chbNewSale.Checked & "," & _
            chbVoidSale.Checked & "," & _
            chbPrintBClbls.Checked & "," & _
            chbVjErrViewer.Checked & "," & _
            chbRegFingerprint.Checked & _
            "  ," & chbSendSMS.Checked & "," & _
            chbReadSMS.Checked & "," & _
            chbCreateSMSTemplates.Checked & ")"
            ' The permissions statement has no placeholders, so the six parameters from the first
            ' insert are cleared before the command is reused with new text. Its values are built
            ' by concatenation. Each Checked Boolean becomes the text "True" or "False", so a new
            ' UserID of 12 with only the first two switches ticked produces "VALUES (12,
            ' True,True,False,...". The order of the checkboxes must match the column list one for
            ' one. For example, chbVoidRenTrans fills VoidTransactions, and chbCust fills RptCust.
            SaveUserDetailsCommand.Parameters.Clear()
            SaveUserDetailsCommand.CommandText = SQLStatement
            ' When both inserts succeed, each reports one row, so RecSaved ends at 2.
            RecSaved += SaveUserDetailsCommand.ExecuteNonQuery()

            ' Locking the photo button, the Save button and both groups after a successful save
            ' stops a second click from inserting the same user again. If an exception occurs
            ' earlier, these lines are skipped and the form stays editable.
            cmdAddPhoto.Enabled = False
            cmdSave.Enabled = False
            grpPermissions.Enabled = False
            grpUserDetails.Enabled = False
        Catch ex As Exception
            ' Any failure in validation, either insert or the ID lookup is reported through
            ' AppErrors, tagged with this form's name and the "Saving User Details" context.
            AppErrors(ex.Message, ex.Source.ToString, "Saving User Details", Me.Name.ToString)
        Finally
            ' WaitCursor is called before the Try, so this Finally is what puts the cursor back on
            ' every path out of the method.
            Call RestoreCursor()
        End Try
    End Sub

#End Region

#Region "Capture New Users Photo"
    ''' <summary>
    ''' CapturePhoto names the form, shows the placeholder image, and records in NewCustPhoto where
    ''' the captured photo is expected. It then opens the capture form as a non-modal MDI child. For
    ''' example, first name Sam, surname Cole and FormNum 3 give the title "New Customer: Sam
    ''' Cole:3" and the path "\Photos\Employees\SamCole.jpg".
    ''' </summary>
    Private Sub CapturePhoto()
        WaitCursor()
        Try
            ' The same string becomes this form's title and is handed to the capture form as
            ' ParentRef, so the two values stay equal.
            FormRef = "New Customer: " & tbxName.Text & " " & tbxSurname.Text & ":" & FormNum
            Me.Text = FormRef
            ' GetConSet(1) supplies the base folder, and the placeholder image is loaded from
            ' below it. The photo paths built here are relative to that same folder.
            LoadUnlockedPhoto(GetConSet(1) & "\Photos\System Photos\No Photo2.png")
            ' The name and surname are joined with no separator, so any two users with the same
            ' name pair map to the same file name.
            NewCustPhoto = "\Photos\Employees\" & tbxName.Text & tbxSurname.Text & ".jpg"
            ' Each call creates a new capture form and replaces whatever AddPhoto held before.
            AddPhoto = New frmCustomer_CapPhoto
            With AddPhoto
                .ParentRef = FormRef
                .Text = "Capture Users Photo"
                .MdiParent = MainForm
                ' Show does not block, so CapturePhoto returns as soon as the capture form is on
                ' screen. The result is picked up only through the NewCustPhoto path.
                .Show()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Capture Photo", Me.Name.ToString)
        Finally
            Call RestoreCursor()
        End Try
    End Sub
#End Region

#Region "Enables or Disables the add photo based on filled in name & surname"
    ''' <summary>
    ''' The photo button is enabled only when both names are filled in, because CapturePhoto builds
    ''' the photo file name from them. The method runs on every change to either box, so the button
    ''' follows each keystroke.
    ''' </summary>
    Private Sub CheckName_Surname()
        If tbxName.Text = "" Or tbxSurname.Text = "" Then
            cmdAddPhoto.Enabled = False
        Else
            cmdAddPhoto.Enabled = True
        End If
    End Sub
#End Region

#End Region

#Region "Events"

#Region "Buttons"

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Close goes through the form's normal closing events.
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()

    End Sub

    Private Sub cmdAddPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPhoto.Click
        CapturePhoto()
    End Sub

#End Region

#Region "Textboxes"

    Private Sub tbxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxName.TextChanged
        CheckName_Surname()
    End Sub

    Private Sub tbxSurname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxSurname.TextChanged
        CheckName_Surname()
    End Sub

#End Region

#Region "Select All, Unselect All General"

#Region "All Permissions General"
    ''' <summary>
    ''' Each Select All / Unselect All pair covers one permission group, and every pair sets exactly
    ''' the same checkboxes. This General pair sets only three switches. The Options, promotion,
    ''' user, database, report, barcode, error viewer and SMS switches are not touched by any menu
    ''' here, so they can only be ticked one by one.
    ''' </summary>
    Private Sub mnuGen_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGen_SelectAll.Click
        chbImportCustData.Checked = True
        chbImportRentalData.Checked = True
        chbLockVJ.Checked = True
    End Sub
#End Region

#Region "No Permissions General"
    Private Sub mnuGen_UnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGen_UnSelectAll.Click
        chbImportCustData.Checked = False
        chbImportRentalData.Checked = False
        chbLockVJ.Checked = False
    End Sub
#End Region

#End Region

#Region "Select All, Unselect All Customers"

#Region "All Permissions Customers"
    Private Sub mnuCust_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_SelectAll.Click
        chbCreateCust.Checked = True
        chbEditCust.Checked = True
        chbContractPayments.Checked = True
        chbCustomerTypes.Checked = True
        chbAdjustCustBal.Checked = True
        chbCreateContractPlan.Checked = True
        chbEditContractPlan.Checked = True
        chbCheckBirthdays.Checked = True
        chbNewCustWhishlist.Checked = True
        chbEditCustWhishlist.Checked = True
        chbPayFines.Checked = True
        chbDeleteFines.Checked = True
        ' Fingerprint registration is grouped with the customer permissions, even though its
        ' column sits near the end of the permissions insert.
        chbRegFingerprint.Checked = True
    End Sub
#End Region

#Region "No Permissions Customers"
    ''' <summary>
    ''' This list must mirror the customer Select All list, so the two menus always act on the same
    ''' switches.
    ''' </summary>
    Private Sub mnuCust_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_unSelectAll.Click
        chbCreateCust.Checked = False
        chbEditCust.Checked = False
        chbContractPayments.Checked = False
        chbCustomerTypes.Checked = False
        chbAdjustCustBal.Checked = False
        chbCreateContractPlan.Checked = False
        chbEditContractPlan.Checked = False
        chbCheckBirthdays.Checked = False
        chbNewCustWhishlist.Checked = False
        chbEditCustWhishlist.Checked = False
        chbPayFines.Checked = False
        chbDeleteFines.Checked = False
        chbRegFingerprint.Checked = False
    End Sub
#End Region

#End Region

#Region "Select All, Unselect All Rentals"

#Region "All Permissions Rentals"
    Private Sub mnuRentals_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_SelectAll.Click
        chbCreateRental.Checked = True
        chbEditRental.Checked = True
        chbRentalTypes.Checked = True
        chbCreateRenCat.Checked = True
        chbEditRenCat.Checked = True
        chbMoveRenCat.Checked = True
        chbChangeTagNo.Checked = True
        ' Find-by-tag, genres, transfers, coming-soon titles, trailers and cover mapping all count
        ' as rental permissions for these menus.
        chbFindRental.Checked = True
        chbManageGenres.Checked = True
        chbTransferRentals.Checked = True
        chbViewTransfers.Checked = True
        chbAddComingSoonTitles.Checked = True
        chbViewEditComingSoon.Checked = True
        chbPlayTrailers.Checked = True
        chbAutoMapTrailersnCovers.Checked = True
    End Sub
#End Region

#Region "No Permissions Rentals"
    Private Sub mnuRentals_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_unSelectAll.Click
        chbCreateRental.Checked = False
        chbEditRental.Checked = False
        chbRentalTypes.Checked = False
        chbCreateRenCat.Checked = False
        chbEditRenCat.Checked = False
        chbMoveRenCat.Checked = False
        chbChangeTagNo.Checked = False
        chbFindRental.Checked = False
        chbManageGenres.Checked = False
        chbTransferRentals.Checked = False
        chbViewTransfers.Checked = False
        chbAddComingSoonTitles.Checked = False
        chbViewEditComingSoon.Checked = False
        chbPlayTrailers.Checked = False
        chbAutoMapTrailersnCovers.Checked = False
    End Sub
#End Region

#End Region

#Region "Select All, Unselect All Products"

#Region "All Permissions Products"
    ''' <summary>
    ''' The supplier and stock switches are grouped with the products.
    ''' </summary>
    Private Sub mnuProd_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_SelectAll.Click
        chbAddSuppliers.Checked = True
        chbViewEditSuppliers.Checked = True
        chbManageProductTypes.Checked = True
        chbAddProducts.Checked = True
        chbViewEditProducts.Checked = True
        chbAdjustStockLevels.Checked = True
        chbReceiveStock.Checked = True
    End Sub
#End Region

#Region "No Permissions Products"
    Private Sub mnuProd_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_unSelectAll.Click
        chbAddSuppliers.Checked = False
        chbViewEditSuppliers.Checked = False
        chbManageProductTypes.Checked = False
        chbAddProducts.Checked = False
        chbViewEditProducts.Checked = False
        chbAdjustStockLevels.Checked = False
        chbReceiveStock.Checked = False
    End Sub
#End Region

#End Region

#Region "Select All, Unselect All Transactions"

#Region "All Permissions Transactions"
    Private Sub mnuTrans_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_SelectAll.Click
        chbNewRenTrans.Checked = True
        ' chbVoidRenTrans is stored in the VoidTransactions column, so voiding is managed from the
        ' transactions group.
        chbVoidRenTrans.Checked = True
        chbSwopRentalItem.Checked = True
        chbFastReturns.Checked = True
        chbBulkReturns.Checked = True
        chbCustReturns.Checked = True
        chbUnreturnRental.Checked = True
        chbNewReservation.Checked = True
        chbEditReservation.Checked = True
        ' Receipt printing, new sales and voiding sales are part of the transactions group rather
        ' than the products group.
        chbPrintReceipts.Checked = True
        chbNewSale.Checked = True
        chbVoidSale.Checked = True
    End Sub
#End Region

#Region "No Permissions Transactions"
    ''' <summary>
    ''' This list mirrors the transactions Select All list and clears the same twelve switches.
    ''' </summary>
    Private Sub mnuTrans_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_unSelectAll.Click
        chbNewRenTrans.Checked = False
        chbVoidRenTrans.Checked = False
        chbSwopRentalItem.Checked = False
        chbFastReturns.Checked = False
        chbBulkReturns.Checked = False
        chbCustReturns.Checked = False
        chbUnreturnRental.Checked = False
        chbNewReservation.Checked = False
        chbEditReservation.Checked = False
        chbPrintReceipts.Checked = False
        chbNewSale.Checked = False
        chbVoidSale.Checked = False
    End Sub
#End Region

#End Region

#End Region

End Class
