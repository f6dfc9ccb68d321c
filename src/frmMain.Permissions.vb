Imports System.IO
Imports System.Data.OleDb

Imports NETXP.Controls.Bars
Imports NETXP.Components
Imports NETXP.Library
Imports NETXP.Win32
Imports NETXP.Controls.Docking

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Sets [User] Permissions"
    ''' <summary>
    ''' Reads the User_Permissions row for UserID over SecurityDBConn and, from its Boolean columns,
    ''' enables or disables MainForm's menu items and toolbar buttons, then stores the import and
    ''' report flags in fields. Each call sets every listed control and flag again, so a call for a
    ''' new user replaces the previous user's state. Nothing here is wrapped in Try, so a failed
    ''' query or cast reaches the caller.
    ''' </summary>
    Friend Sub SetPermissions(ByVal UserID As String)


        Dim sqlstring As String
        ' Fill puts the query result in Tables(0), which every lookup below reads by column name.
        Dim ds As DataSet
        Dim da As OleDbDataAdapter


        'sets main user permissions
        sqlstring = "SELECT * FROM User_Permissions WHERE USERID  = ?"
        ' OleDb binds parameters by position to each "?" in the query, not by name, so the
        ' "@USERID" label is ignored and only the order of AddWithValue calls matters.
        da = New OleDbDataAdapter(sqlstring, SecurityDBConn)
        da.SelectCommand.Parameters.AddWithValue("@USERID", UserID)
        ' With no matching USERID, Fill still creates the table with all its columns but zero
        ' rows, which is what lets the fallback below build a row from those columns.
        Ds = New DataSet
        ' If the connection is closed, Fill opens it and closes it again afterwards, so no
        ' explicit Open is needed here.
        Da.Fill(Ds)

        ' With no permission row, a row with every permission turned off is applied instead.
        Dim HasPermissionRow As Boolean = Ds.Tables(0).Rows.Count > 0
        If Not HasPermissionRow Then
            ' NewRow gives a row with the table's columns, but the row is not part of the table
            ' until Rows.Add.
            Dim NoPermissions As DataRow = Ds.Tables(0).NewRow()
            ' The loop covers every column the query returns, so a Boolean column later added to
            ' User_Permissions is turned off here without changing this code.
            For Each col As DataColumn In Ds.Tables(0).Columns
                ' Only Boolean columns are set. Any other column keeps its column default, which
                ' is DBNull unless the schema gives one.
                If col.DataType Is GetType(Boolean) Then NoPermissions(col) = False
            Next
            ' The row is added only to the in-memory table. No Update is called, so the database
            ' is unchanged and the same user takes this path again on the next call.
            Ds.Tables(0).Rows.Add(NoPermissions)
        End If

        ' Only the first matching row is read; any further rows for the same USERID are ignored.
        If Ds.Tables(0).Rows.Count > 0 Then
            ' The dotted names below are controls on MainForm. The Import_ and Rpt flags are not
            ' qualified, so they are stored in fields rather than applied to any control.
            With MainForm

                'import permissions
                Import_Customers = CType(Ds.Tables(0).Rows(0).Item("ImportCustData"), Boolean)
                ' Each CType unboxes one column value. A DBNull in a column throws
                ' InvalidCastException, which leaves the controls and flags set before it changed
                ' and those after it unchanged.
                Import_Rentals = CType(Ds.Tables(0).Rows(0).Item("ImportRentalData"), Boolean)

                'file
                .mnuFile_LockVJ.Enabled = CType(Ds.Tables(0).Rows(0).Item("LockVJ"), Boolean)
                ' Where a toolbar button and a menu item open the same thing, both read the same
                ' column, so the two routes are always enabled or disabled together. The same
                ' holds for the other toolbar and menu pairs below.
                .cmdLockVJ.Enabled = CType(Ds.Tables(0).Rows(0).Item("LockVJ"), Boolean)

                'customer menu
                .cmdbarNewCust.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateCust"), Boolean)
                ' CreateCust drives both cmdbarNewCust and this menu item.
                .mnuAddCustomer.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateCust"), Boolean)
                .mnuEditCustomer.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditCust"), Boolean)
                .mnuCust_AddRemoveTypes.Enabled = CType(Ds.Tables(0).Rows(0).Item("CustomerTypes"), Boolean)
                .mnuCust_NewContPayment.Enabled = CType(Ds.Tables(0).Rows(0).Item("ContractPayments"), Boolean)
                .mnuCust_AdjustBalance.Enabled = CType(Ds.Tables(0).Rows(0).Item("AdjustCustBal"), Boolean)
                .mnuContractPlan_New.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateContractPlan"), Boolean)
                .mnuContractPlan_Edit.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditContractPlan"), Boolean)
                .mnuCust_CheckCustomersBirthday.Enabled = CType(Ds.Tables(0).Rows(0).Item("CheckCustBDay"), Boolean)
                ' Column names are matched as they stand, such as NewCustWhishlist. A name that is
                ' not in the table makes Item throw ArgumentException.
                .mnuCust_AddWishlistItem.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewCustWhishlist"), Boolean)
                .mnuCust_ViewEditWishlist.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditCustWhishlist"), Boolean)
                .mnuCust_PayFines.Enabled = CType(Ds.Tables(0).Rows(0).Item("Payfines"), Boolean)
                .mnuCust_DeleteFines.Enabled = CType(Ds.Tables(0).Rows(0).Item("DeleteFines"), Boolean)
                .mnuCust_Register_Fingerprints.Enabled = CType(Ds.Tables(0).Rows(0).Item("RegFingerprint"), Boolean)

                'Rental Menu
                .cmdNewRentalItem.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateRental"), Boolean)
                ' CreateRental also drives cmdNewRentalItem on the line above.
                .mnuRentals_NewRentalItem.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateRental"), Boolean)
                .mnuRentals_ViewEditRentalItems.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditRental"), Boolean)
                .mnuRentals_RentalType.Enabled = CType(Ds.Tables(0).Rows(0).Item("RentalTypes"), Boolean)
                .mnuRentals_CreateCategory.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateRenCat"), Boolean)
                .mnuRentals_ViewEditCategory.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditRenCat"), Boolean)
                .mnuRentals_MoveRentalsBetweenCategories.Enabled = CType(Ds.Tables(0).Rows(0).Item("MoveRenCat"), Boolean)
                .mnuRentals_ChangeRefNo.Enabled = CType(Ds.Tables(0).Rows(0).Item("ChangeTagNo"), Boolean)
                .mnuRentals_TagLookup.Enabled = CType(Ds.Tables(0).Rows(0).Item("FindRentalByTag"), Boolean)
                .mnuRentals_ManageGenres.Enabled = CType(Ds.Tables(0).Rows(0).Item("ManageGenres"), Boolean)
                .mnuRentals_TransferToStock.Enabled = CType(Ds.Tables(0).Rows(0).Item("TransferRentals"), Boolean)
                ' TransferRentals and ViewTransfers are separate columns, so a user can be allowed
                ' to view transfers without being able to make them.
                .mnuRentals_Transfers_ViewAll.Enabled = CType(Ds.Tables(0).Rows(0).Item("ViewTransfers"), Boolean)
                .mnuRentals_ComingSoon_Add.Enabled = CType(Ds.Tables(0).Rows(0).Item("AddComingSoon"), Boolean)
                .mnuRentals_ComingSoon_ViewEdit.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditComingSoon"), Boolean)
                .mnuRentals_PlayTrailers.Enabled = CType(Ds.Tables(0).Rows(0).Item("PlayTrailers"), Boolean)
                ' PlayTrailers drives both the menu item and the toolbar button.
                .cmdPlayTrailers.Enabled = CType(Ds.Tables(0).Rows(0).Item("PlayTrailers"), Boolean)
                .mnuRentals_AutoMapTrailersnCovers.Enabled = CType(Ds.Tables(0).Rows(0).Item("AutoMapTrailersnCovers"), Boolean)

                'Products Menu
                .mnuProd_AddSuppliers.Enabled = CType(Ds.Tables(0).Rows(0).Item("AddSuppliers"), Boolean)
                ' The product permissions gate only menu items. None of them has a toolbar button
                ' in this method.
                .mnuProd_ViewEditSuppliers.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditSuppliers"), Boolean)
                .mnuProd_AddProdTypes.Enabled = CType(Ds.Tables(0).Rows(0).Item("ManageProdTypes"), Boolean)
                .mnuProd_AddProducts.Enabled = CType(Ds.Tables(0).Rows(0).Item("AddProducts"), Boolean)
                .mnuProd_ViewEditProducts.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditProducts"), Boolean)
                .mnuProd_AdjustStockLevel.Enabled = CType(Ds.Tables(0).Rows(0).Item("AdjustStocks"), Boolean)
                .mnuProd_ReceiveStock.Enabled = CType(Ds.Tables(0).Rows(0).Item("ReceiveStocks"), Boolean)

                'Transactions 
                .cmdbarNewRentalTrans.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewRenTrans"), Boolean)
                ' NewRenTrans drives the toolbar button and the Transactions menu item together.
                .mnuTrans_NewRental.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewRenTrans"), Boolean)
                .mnuTrans_SwopRentedItem.Enabled = CType(Ds.Tables(0).Rows(0).Item("SwopRentalItem"), Boolean)
                .mnuTrans_FastReturns.Enabled = CType(Ds.Tables(0).Rows(0).Item("FastReturns"), Boolean)
                ' FastReturns drives both the menu item above and this toolbar button.
                .cmdbarNewReturn.Enabled = CType(Ds.Tables(0).Rows(0).Item("FastReturns"), Boolean)
                .cmdBulkReturns.Enabled = CType(Ds.Tables(0).Rows(0).Item("BulkReturns"), Boolean)
                ' BulkReturns drives cmdBulkReturns and this menu item.
                .mnuTrans_BulkReturns.Enabled = CType(Ds.Tables(0).Rows(0).Item("BulkReturns"), Boolean)
                .cmdbarNewReservation.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewReservation"), Boolean)
                ' NewReservation drives cmdbarNewReservation and this menu item.
                .mnuTrans_NewReservation.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewReservation"), Boolean)
                .mnuTrans_ViewEditReservation.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditReservation"), Boolean)
                .mnuTrans_PrintReceipts.Enabled = CType(Ds.Tables(0).Rows(0).Item("PrintReceipts"), Boolean)
                .mnuTrans_NewSale.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewSale"), Boolean)
                ' NewSale drives both the menu item and cmdbarNewSale.
                .cmdbarNewSale.Enabled = CType(Ds.Tables(0).Rows(0).Item("NewSale"), Boolean)
                ' VoidSale and VoidTransactions are separate columns, so voiding product sales and
                ' voiding rental transactions can be granted independently.
                .mnuTrans_VoidSale.Enabled = CType(Ds.Tables(0).Rows(0).Item("VoidSale"), Boolean)
                .mnuTrans_VoidRentalTrans.Enabled = CType(Ds.Tables(0).Rows(0).Item("VoidTransactions"), Boolean)
                .mnuTrans_UnReturnItem.Enabled = CType(Ds.Tables(0).Rows(0).Item("UnreturnRental"), Boolean)

                'tools 
                .mnuTools_Options.Enabled = CType(Ds.Tables(0).Rows(0).Item("Options"), Boolean)
                ' Options drives both the Tools menu item and the cmdTools toolbar button.
                .cmdTools.Enabled = CType(Ds.Tables(0).Rows(0).Item("Options"), Boolean)

                ' One CreatePromo column turns on all four "new" promotion and discount menus, and
                ' one EditPromo column turns on all four edit menus.
                .mnuRentalPromo_New.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreatePromo"), Boolean)
                .mnuCrossCatPromo_New.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreatePromo"), Boolean)
                .mnuCrossCatPromo_HalpPrice_New.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreatePromo"), Boolean)
                .mnuCustTypeDisc_New.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreatePromo"), Boolean)
                .mnuRentalPromo_ViewEdit.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditPromo"), Boolean)
                .mnuCrossCatPromo_ViewEdit.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditPromo"), Boolean)
                .mnuCrossCatPromo_HalpPrice_Edit.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditPromo"), Boolean)
                .mnuCustTypeDisc_Edit.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditPromo"), Boolean)

                .mnuTools_CreateUser.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateUsers"), Boolean)
                .mnuTools_ViewEditUsers.Enabled = CType(Ds.Tables(0).Rows(0).Item("EditUsers"), Boolean)
                ' Column and control names do not always match. The label maker menu reads
                ' BarcodeLabelPrinter.
                .mnuTools_LabelMaker.Enabled = CType(Ds.Tables(0).Rows(0).Item("BarcodeLabelPrinter"), Boolean)
                .mnuTools_ErrorViewer.Enabled = CType(Ds.Tables(0).Rows(0).Item("ErrorViewer"), Boolean)
                .mnuTools_SendSMSs.Enabled = CType(Ds.Tables(0).Rows(0).Item("SendSMS"), Boolean)
                ' SendSMS drives both the menu item and the top toolbar button.
                .TopcmdSendSMS.Enabled = CType(Ds.Tables(0).Rows(0).Item("SendSMS"), Boolean)

                .mnuTools_ReceiveSMSs.Enabled = CType(Ds.Tables(0).Rows(0).Item("ReadSMS"), Boolean)
                ' ReadSMS drives the receive menu item and its top toolbar button together.
                .TopcmdReceiveSMSs.Enabled = CType(Ds.Tables(0).Rows(0).Item("ReadSMS"), Boolean)

                ' SMS templates have only a menu item, so only that item is gated.
                .mnuTools_AddRemoveSMSTemplates.Enabled = CType(Ds.Tables(0).Rows(0).Item("CreateSMSTemplates"), Boolean)

                'database menu
                .cmdBackupDB.Enabled = CType(Ds.Tables(0).Rows(0).Item("BackupDB"), Boolean)
                ' Only backup has a toolbar button. Restore, compact and password change are gated
                ' on their menu items alone.
                .mnuDB_BackupNow.Enabled = CType(Ds.Tables(0).Rows(0).Item("BackupDB"), Boolean)
                .mnuDB_RestoreDB.Enabled = CType(Ds.Tables(0).Rows(0).Item("RestoreDB"), Boolean)
                .mnuDB_CompactRepair.Enabled = CType(Ds.Tables(0).Rows(0).Item("Compact"), Boolean)
                .mnuDB_Passwords.Enabled = CType(Ds.Tables(0).Rows(0).Item("ChangeDBPWds"), Boolean)

                'reporting
                RptCust = CType(Ds.Tables(0).Rows(0).Item("RptCust"), Boolean)
                RptRentals = CType(Ds.Tables(0).Rows(0).Item("RptRentals"), Boolean)
                RptReserve = CType(Ds.Tables(0).Rows(0).Item("RptReserve"), Boolean)
                RptTrans = CType(Ds.Tables(0).Rows(0).Item("RptTrans"), Boolean)
                RptRevenue = CType(Ds.Tables(0).Rows(0).Item("RptRevenue"), Boolean)

            End With
        End If
        ' HasPermissionRow was taken before the fallback row was added, so this test still
        ' reflects the query result even though the table now holds one row.
        If Not HasPermissionRow Then
            ' Every control and flag above has been turned off for this user.
            MessageBox.Show("There are no permissions assigned to this user. Please assign permissions.", "Video Junky: Security", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub
#End Region

#Region "Sets Short cut keys"
    ''' <summary>
    ''' Assigns fixed keyboard shortcuts to this form's menu items. For most add and view/edit
    ''' pairs, Ctrl plus a key opens the add item and Ctrl+Shift with the same key opens the
    ''' view/edit item. For example, CtrlJ adds a customer and CtrlShiftJ edits one, and CtrlN and
    ''' CtrlShiftN do the same for rental items.
    ''' </summary>
    Friend Sub SetShorcutKeys()

        ' Each key combination in this list is used once; check the list before adding a new one
        ' so two commands do not share a key.
        Try
            ' Ctrl+L locks the application and Ctrl+Shift+S switches user.
            mnuFile_LockVJ.Shortcut = Shortcut.CtrlL
            mnuSwitchUser.Shortcut = Shortcut.CtrlShiftS
            ' Alt1 to Alt4 follow the order of the View menu toggles: top toolbar, side bar,
            ' status bar, then logged-on user.
            mnuView_TopToolBar.Shortcut = Shortcut.Alt1
            mnuView_SideBar.Shortcut = Shortcut.Alt2
            mnuView_StatusBar.Shortcut = Shortcut.Alt3
            mnuView_ShowLoggedOnUser.Shortcut = Shortcut.Alt4

            mnuAddCustomer.Shortcut = Shortcut.CtrlJ
            mnuEditCustomer.Shortcut = Shortcut.CtrlShiftJ
            mnuCust_CheckCustomersBirthday.Shortcut = Shortcut.CtrlB
            mnuCust_AdjustBalance.Shortcut = Shortcut.CtrlShiftA
            mnuCust_AddRemoveTypes.Shortcut = Shortcut.CtrlShiftT
            mnuCust_AddWishlistItem.Shortcut = Shortcut.CtrlW
            mnuCust_ViewEditWishlist.Shortcut = Shortcut.CtrlShiftW
            mnuCust_NewContPayment.Shortcut = Shortcut.CtrlP
            ' Fines use Alt with function keys: AltF12 pays fines and AltF11 deletes them. F12 on
            ' its own registers fingerprints, and CtrlF12 further down opens the report manager.
            mnuCust_PayFines.Shortcut = Shortcut.AltF12
            mnuCust_DeleteFines.Shortcut = Shortcut.AltF11
            mnuCust_Register_Fingerprints.Shortcut = Shortcut.F12

            mnuRentals_NewRentalItem.Shortcut = Shortcut.CtrlN
            mnuRentals_ViewEditRentalItems.Shortcut = Shortcut.CtrlShiftN
            mnuRentals_TagLookup.Shortcut = Shortcut.CtrlF
            mnuRentals_ChangeRefNo.Shortcut = Shortcut.AltF3
            mnuRentals_RentalType.Shortcut = Shortcut.CtrlShiftZ
            mnuRentals_ManageGenres.Shortcut = Shortcut.CtrlShiftG
            ' Categories use digit keys: Ctrl7 creates a category and CtrlShift7 views or edits
            ' one. Ctrl8 and CtrlShift8 below follow the same pattern for coming soon items.
            mnuRentals_CreateCategory.Shortcut = Shortcut.Ctrl7
            mnuRentals_ViewEditCategory.Shortcut = Shortcut.CtrlShift7
            mnuRentals_MoveRentalsBetweenCategories.Shortcut = Shortcut.CtrlM
            ' AltF9 transfers rentals to stock, and plain F9 lists all transfers.
            mnuRentals_TransferToStock.Shortcut = Shortcut.AltF9
            mnuRentals_Transfers_ViewAll.Shortcut = Shortcut.F9
            mnuRentals_ComingSoon_Add.Shortcut = Shortcut.Ctrl8
            mnuRentals_ComingSoon_ViewEdit.Shortcut = Shortcut.CtrlShift8
            mnuRentals_PlayTrailers.Shortcut = Shortcut.CtrlShiftP

            ' Products use function keys, some plain and some with Alt. F8 adds suppliers and
            ' AltF8 views them, but for products the pairing is reversed: AltF6 adds and F6 views
            ' or edits.
            mnuProd_AddSuppliers.Shortcut = Shortcut.F8
            mnuProd_ViewEditSuppliers.Shortcut = Shortcut.AltF8
            mnuProd_AddProdTypes.Shortcut = Shortcut.AltF7
            mnuProd_AddProducts.Shortcut = Shortcut.AltF6
            mnuProd_ViewEditProducts.Shortcut = Shortcut.F6
            ' Stock uses Ctrl+Shift with digits: 4 adjusts stock levels and 3 receives stock.
            mnuProd_AdjustStockLevel.Shortcut = Shortcut.CtrlShift4
            mnuProd_ReceiveStock.Shortcut = Shortcut.CtrlShift3

            ' F3, F4 and F5 start a rental, void a rental transaction and swop a rented item.
            ' Shift with F3 to F6 gives the return-side actions: fast returns, bulk returns,
            ' un-return and print receipts.
            mnuTrans_NewRental.Shortcut = Shortcut.F3
            mnuTrans_VoidRentalTrans.Shortcut = Shortcut.F4
            mnuTrans_SwopRentedItem.Shortcut = Shortcut.F5
            mnuTrans_FastReturns.Shortcut = Shortcut.ShiftF3
            mnuTrans_BulkReturns.Shortcut = Shortcut.ShiftF4
            mnuTrans_UnReturnItem.Shortcut = Shortcut.ShiftF5
            mnuTrans_PrintReceipts.Shortcut = Shortcut.ShiftF6
            ' Reservations and sales follow the add/edit pattern: CtrlR and CtrlShiftR for
            ' reservations, CtrlE and CtrlShiftE for a new and a voided sale.
            mnuTrans_NewReservation.Shortcut = Shortcut.CtrlR
            mnuTrans_ViewEditReservation.Shortcut = Shortcut.CtrlShiftR
            mnuTrans_NewSale.Shortcut = Shortcut.CtrlE
            mnuTrans_VoidSale.Shortcut = Shortcut.CtrlShiftE

            mnuTools_Options.Shortcut = Shortcut.CtrlO
            mnuTools_LabelMaker.Shortcut = Shortcut.CtrlShiftB
            ' CtrlU creates a user and CtrlShiftU opens the user list. CtrlShiftB, used above for
            ' the label maker, is separate from CtrlB, which checks customer birthdays.
            mnuTools_CreateUser.Shortcut = Shortcut.CtrlU
            mnuTools_ViewEditUsers.Shortcut = Shortcut.CtrlShiftU

            ' CtrlD starts a backup. CtrlF12 is free for the report manager because F12 and AltF12
            ' are already taken by the customer menu.
            mnuDB_BackupNow.Shortcut = Shortcut.CtrlD
            mnuReportManager.Shortcut = Shortcut.CtrlF12
        Catch ex As Exception
            ' An exception on any assignment skips every shortcut after it, so items lower in the
            ' list may be left without a key.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Shortcut keys", Me.Name.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Brings forward any open child window whose title equals Reference exactly. When no title
    ''' matches, nothing happens.
    ''' </summary>
    Public Sub AddPicturetoParent(ByVal Reference As String)
        Dim i As Integer

        ' When there are no child windows, the range runs 0 To -1 and the loop body never runs.
        For i = 0 To MainForm.MdiChildren.Length - 1
            Dim ChildForm As Form = MdiChildren(i)

            ' Every matching child is activated in turn, so when two titles are equal, the last
            ' one in the list ends up in front.
            If ChildForm.Text = Reference Then
                ChildForm.Activate()
            End If

        Next i
    End Sub

End Class
