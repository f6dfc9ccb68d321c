Imports System.Data.OleDb
Partial Public Class frmUsers_EditUserInfo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes a user 
    ''' </summary>
    Private Sub DeleteUser()
        ' WaitCursor is paired with RestoreCursor in the Finally block, so the cursor comes back
        ' on every path, including a cancelled prompt or an exception.
        Call WaitCursor()

        Try

            Dim result As DialogResult
            ' Only a Yes answer reaches the database. No, or closing the box, leaves the record
            ' and the form exactly as they were.
            result = MessageBox.Show("Are you sure you want to delete this user?", "Video Junky: Delete User", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            If result = Windows.Forms.DialogResult.Yes Then

                Dim code As String
                ' UserID is the form-level ID of the user being edited. It is joined straight into
                ' the WHERE clause, so the statement removes only Security rows with that ID.
                code = "DELETE FROM Security" & " WHERE UserID = " & UserID
                Dim cmd As New OleDbCommand(code, SecurityDBConn)
                Dim myRow As Int16
                ' ExecuteNonQuery returns the number of rows the DELETE removed, which is how the
                ' code tells whether anything was deleted.
                myRow = cmd.ExecuteNonQuery

                ' When no row matched, nothing is shown and the form stays open, so a missing user
                ' gives no feedback at all.
                If myRow > 0 Then
                    MessageBox.Show(tbxUsername.Text & " (" & tbxName.Text & " " & tbxSurname.Text & ") has been deleted!", "Video Junky: Delete User", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes right after the confirmation message, so the deleted user's
                    ' details cannot be saved back from this screen.
                    Me.Close()

                End If

            End If

        Catch ex As Exception
            ' Any failure, such as a closed connection or a database error, is passed to AppErrors
            ' with the message, its source, the action text and the form's Name. The form then
            ' stays open.
            AppErrors(ex.Message, ex.Source.ToString, "Deleting a User", Name.ToString)
        Finally
            Call RestoreCursor()
        End Try

    End Sub


    ''' <summary>
    ''' Saves user's detail to same USerID record in Security DB
    ''' </summary>
    Private Sub Save()
        ' The cursor is restored in Finally, and VB runs Finally even when a validation check
        ' below leaves with Exit Sub.
        Call WaitCursor()

        Try

            Dim cmd As OleDbCommand
            Dim myRows As Int16
            Dim myCode As String


            ' The checks run in this order: username, password, first name, surname. The first
            ' empty box gets focus and a balloon, and Exit Sub returns before any database write.
            ' The photo path is not checked, so it may be saved empty.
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


            ' OleDb matches ? placeholders by position, not by name. The five AddWithValue calls
            ' must therefore stay in the same order as the columns here. The Password column is
            ' bracketed and qualified so it is read as a column name rather than a keyword.
            myCode = "UPDATE Security SET UserName = ?, Security.[Password] = ?, Name = ?, Surname = ?, Pic_Path = ?  WHERE ( UserID = " & UserID & ")"
            cmd = New OleDbCommand(myCode, SecurityDBConn)
            cmd.Parameters.AddWithValue("@UserName", tbxUsername.Text)
            cmd.Parameters.AddWithValue("@Password", tbxPassword.Text)
            cmd.Parameters.AddWithValue("@Name", tbxName.Text)
            cmd.Parameters.AddWithValue("@Surname", tbxSurname.Text)
            cmd.Parameters.AddWithValue("@Pic_Path", tbxPhotoPath.Text)
            ' myRows holds the rows changed by the Security update, and the permissions update
            ' adds its count to it.
            myRows = cmd.ExecuteNonQuery
            ' The same command object is reused for the permissions update, which has no
            ' placeholders. Clearing the collection keeps the five old parameters from being sent
            ' with it.
            cmd.Parameters.Clear()

            ' Each Checked Boolean is joined into the SQL as text. VB turns it into True or False,
            ' so a ticked LockVJ box yields "LockVJ = True". Some column names differ from their
            ' checkbox names (VoidTransactions comes from chbVoidRenTrans, RptCust from chbCust,
            ' CheckCustBDay from chbCheckBirthdays). A new permission therefore needs its column
            ' and checkbox paired here by hand.
            myCode = "UPDATE User_Permissions" _
                     & " SET ImportCustData = " & chbImportCustData.Checked _
                     & ", ImportRentalData = " & chbImportRentalData.Checked _
                     & ", LockVJ = " & chbLockVJ.Checked _
                         & " ,  CreateCust = " & chbCreateCust.Checked _
                         & ", EditCust = " & chbEditCust.Checked _
                         & ", ContractPayments = " & chbContractPayments.Checked _
                         & ",  AdjustCustBal = " & chbAdjustCustBal.Checked _
                         & ", CreateContractPlan = " & chbCreateContractPlan.Checked _
                         & ", EditContractPlan = " & chbEditContractPlan.Checked _
                         & ", CreateRental = " & chbCreateRental.Checked _
                         & " ,  EditRental = " & chbEditRental.Checked _
                         & ", RentalTypes = " & chbRentalTypes.Checked _
                         & ", CreateRenCat = " & chbCreateRenCat.Checked _
                         & " ,  MoveRenCat = " & chbMoveRenCat.Checked _
                         & ", EditRenCat = " & chbEditRenCat.Checked _
                         & ",  ChangeTagNo = " & chbChangeTagNo.Checked _
                         & " , NewRenTrans = " & chbNewRenTrans.Checked _
                         & " ,  SwopRentalItem = " & chbSwopRentalItem.Checked _
                         & ", FastReturns = " & chbFastReturns.Checked _
                         & " ,  BulkReturns = " & chbBulkReturns.Checked _
                         & " , CustReturns = " & chbCustReturns.Checked _
                         & " ,  NewReservation = " & chbNewReservation.Checked _
                         & " , EditReservation = " & chbEditReservation.Checked _
                         & " , NewCustWhishlist = " & chbNewCustWhishlist.Checked _
                         & " ,  EditCustWhishlist = " & chbEditCustWhishlist.Checked _
                         & " , Options = " & chbOptions.Checked _
                         & " , CreatePromo = " & chbCreatePromo.Checked _
                         & " , EditPromo = " & chbEditPromo.Checked _
                         & " ,  CreateUsers = " & chbCreateUsers.Checked _
                         & ", EditUsers = " & chbEditUsers.Checked _
                         & ", BackupDB = " & chbBackupDB.Checked _
                         & " , RestoreDB = " & chbRestoreDB.Checked _
                         & " ,  Compact = " & chbCompact.Checked _
                         & " , ChangeDBPWds = " & chbChangeDBPWds.Checked _
                         & " , VoidTransactions = " & chbVoidRenTrans.Checked _
                         & " , UnreturnRental = " & chbUnreturnRental.Checked _
                         & ",  RptCust = " & chbCust.Checked _
                         & " , RptRentals = " & chbRentals.Checked _
                         & " , RptReserve = " & chbReserve.Checked _
                         & " , RptTrans = " & chbTrans.Checked _
                         & " , RptRevenue = " & chbRevenue.Checked _
                         & "  , CustomerTypes = " & chbCustomerTypes.Checked _
                         & "  , CheckCustBDay = " & chbCheckBirthdays.Checked _
                         & ", Payfines = " & chbPayFines.Checked _
                         & ", DeleteFines = " & chbDeleteFines.Checked _
                         & ", FindRentalByTag = " & chbFindRental.Checked _
                         & ",  ManageGenres = " & chbManageGenres.Checked _
                         & ", TransferRentals = " & chbTransferRentals.Checked _
                         & ", ViewTransfers = " & chbViewTransfers.Checked _
                         & ", AddComingSoon = " & chbAddComingSoonTitles.Checked _
                         & ", EditComingSoon = " & chbViewEditComingSoon.Checked _
                         & ", PlayTrailers = " & chbPlayTrailers.Checked _
                         & ",  AutoMapTrailersnCovers = " & chbAutoMapTrailersnCovers.Checked _
                         & ", AddSuppliers = " & chbAddSuppliers.Checked _
                         & ", EditSuppliers = " & chbViewEditSuppliers.Checked _
                         & ", ManageProdTypes = " & chbManageProductTypes.Checked _
                         & ", AddProducts = " & chbAddProducts.Checked _
                         & ", EditProducts = " & chbViewEditProducts.Checked _
                         & ",  AdjustStocks = " & chbAdjustStockLevels.Checked _
                         & ", ReceiveStocks = " & chbReceiveStock.Checked _
                         & ", PrintReceipts = " & chbPrintReceipts.Checked _
                         & ", NewSale = " & chbNewSale.Checked _
                         & ", VoidSale = " & chbVoidSale.Checked _
                         & ", BarcodeLabelPrinter = " & chbPrintBClbls.Checked _
                         & ", ErrorViewer = " & chbVjErrViewer.Checked _
                         & ",  RegFingerprint = " & chbRegFingerprint.Checked _
                         & ", SendSMS = " & chbSendSMS.Checked _
                         & ", ReadSMS = " & chbReadSMS.Checked _
                         & ", CreateSMSTemplates = " & chbCreateSMSTemplates.Checked _
                         & "  WHERE ( User_Permissions.UserID = " & UserID & " )"

            ' The second update runs on the same connection but as a separate statement with no
            ' transaction. If it fails, the Security changes are already written, and the error
            ' goes to AppErrors.
            cmd.CommandText = myCode
            myRows += cmd.ExecuteNonQuery

            ' These lines run only after both updates finish. They lock the whole form so the
            ' saved values cannot be changed or saved again. An exception above skips them, which
            ' leaves the form editable for another try.
            cmdSave.Enabled = False
            cmdAddPhoto.Enabled = False
            cmdDeleteUser.Enabled = False
            grpPermissions.Enabled = False
            grpUserDetails.Enabled = False

        Catch ex As Exception
            ' The form stays as it was, so the user can correct the input and save again.
            AppErrors(ex.Message, ex.Source.ToString, "Saving Users Details", Name.ToString)
        Finally
            Call RestoreCursor()
        End Try

    End Sub

    ''' <summary>
    ''' Captures user's photo
    ''' </summary>
    Private Sub CapturePhoto()

        Call WaitCursor()

        Try

            ' The reference combines the names with FormNum, and it becomes both the window title
            ' and the capture form's ParentRef. For name Ann, surname Lee and FormNum 3 it is
            ' "Edit User: Ann Lee:3". The Add Photo button is enabled only when both names are
            ' filled in, so clicking it always gives a full title.
            FormRef = "Edit User: " & tbxName.Text & " " & tbxSurname.Text & ":" & FormNum
            Me.Text = FormRef

            'load blank photo
            LoadUnlockedPhoto(GetConSet(1) & "\Photos\System Photos\No Photo2.png")

            'capture photo
            NewCustPhoto = "\Photos\Employees\" & tbxName.Text & tbxSurname.Text & ".jpg"
            ' The photo path joins name and surname with no separator, so Ann Lee maps to
            ' \Photos\Employees\AnnLee.jpg. Any two users whose names join to the same text share
            ' one file. The capture form opens as a non-modal MDI child of MainForm, so this
            ' method returns and restores the cursor while that window is still open.
            AddPhoto = New frmCustomer_CapPhoto
            With AddPhoto
                .ParentRef = FormRef
                .Text = "Capture Users Photo"
                .MdiParent = MainForm
                .Show()

            End With

        Catch ex As Exception
            ' A failure here leaves the blank photo and the new window title in place, because
            ' both were set before the capture form was created.
            AppErrors(ex.Message, ex.Source.ToString, "Capture Users Photo", Name.ToString)
        Finally
            Call RestoreCursor()
        End Try

    End Sub

#Region "   EVENTS  "


    ''' <summary>
    ''' Enables the add photo function only when both name and surname are entered
    ''' </summary>
    Private Sub CheckName_Surname()
        ' Both TextChanged handlers call this, so the button follows every keystroke. Or evaluates
        ' both sides, which does no harm here. A name made only of spaces counts as filled in.
        If tbxName.Text = "" Or tbxSurname.Text = "" Then
            cmdAddPhoto.Enabled = False
        Else
            cmdAddPhoto.Enabled = True
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Save does all its own validation, so this handler only forwards the click.
        Call Save()
    End Sub

    Private Sub cmdAddPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPhoto.Click
        Call CapturePhoto()
    End Sub


    Private Sub cmdDeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteUser.Click
        ' The confirmation prompt lives in DeleteUser, not here.
        Call DeleteUser()
    End Sub

    Private Sub tbxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxName.TextChanged
        Call CheckName_Surname()
    End Sub

    Private Sub tbxSurname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxSurname.TextChanged
        Call CheckName_Surname()
    End Sub


    ''' <summary>
    ''' The menu handlers only tick or clear checkboxes, and nothing reaches the database until
    ''' Save. This group covers the three general permissions.
    ''' </summary>
    Private Sub mnuGen_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGen_SelectAll.Click
        chbImportCustData.Checked = True
        chbImportRentalData.Checked = True
        chbLockVJ.Checked = True
    End Sub


    Private Sub mnuGen_UnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGen_UnSelectAll.Click
        ' This list must match the Select All list above, or one menu would leave a box the other
        ' had set.
        chbImportCustData.Checked = False
        chbImportRentalData.Checked = False
        chbLockVJ.Checked = False
    End Sub


    ''' <summary>
    ''' The customer group also holds customer types, birthdays, fines and fingerprint registration.
    ''' Boxes such as Options, the reports and the SMS permissions belong to no menu here and are
    ''' set one at a time.
    ''' </summary>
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
        chbRegFingerprint.Checked = True
    End Sub

    Private Sub mnuCust_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_unSelectAll.Click
        ' This clears the same thirteen boxes that the customer Select All sets.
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

    Private Sub mnuRentals_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_SelectAll.Click
        ' This covers rental items, categories, genres, transfers, coming-soon titles and
        ' trailers. Returns, reservations and rental transactions are not included.
        chbCreateRental.Checked = True
        chbEditRental.Checked = True
        chbRentalTypes.Checked = True
        chbCreateRenCat.Checked = True
        chbEditRenCat.Checked = True
        chbMoveRenCat.Checked = True
        chbChangeTagNo.Checked = True
        chbFindRental.Checked = True
        chbManageGenres.Checked = True
        chbTransferRentals.Checked = True
        chbViewTransfers.Checked = True
        chbAddComingSoonTitles.Checked = True
        chbViewEditComingSoon.Checked = True
        chbPlayTrailers.Checked = True
        chbAutoMapTrailersnCovers.Checked = True
    End Sub

    Private Sub mnuRentals_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_unSelectAll.Click
        ' This mirrors the rental Select All box for box.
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

    Private Sub mnuProd_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_SelectAll.Click
        ' This covers suppliers, product types, products and stock. Sales and receipt printing are
        ' not part of this group.
        chbAddSuppliers.Checked = True
        chbViewEditSuppliers.Checked = True
        chbManageProductTypes.Checked = True
        chbAddProducts.Checked = True
        chbViewEditProducts.Checked = True
        chbAdjustStockLevels.Checked = True
        chbReceiveStock.Checked = True
    End Sub

    Private Sub mnuProd_unSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_unSelectAll.Click
        ' This clears the same seven boxes that the product Select All sets.
        chbAddSuppliers.Checked = False
        chbViewEditSuppliers.Checked = False
        chbManageProductTypes.Checked = False
        chbAddProducts.Checked = False
        chbViewEditProducts.Checked = False
        chbAdjustStockLevels.Checked = False
        chbReceiveStock.Checked = False
    End Sub


#End Region

End Class
