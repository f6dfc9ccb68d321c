' The main window's partial class handles startup, where it shows either the opening page or a
' licence window, and it turns each menu click into a child window. Most handlers give the new
' window MainForm as its MDI parent and call Show, so they return at once. Lock, switch user and
' import use ShowDialog and block until closed. Customer tasks reuse frmFindCustomer, whose
' behaviour is picked by a TransType string, and some handlers keep the new window in non-local
' variables such as SearchCust, NewRentalItem and FindRentalItem. Closing the window is routed to
' ExitApp unless AppExiting is already set.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Child Forms"
#End Region

#Region "Form Loading Procedures"
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Styling and the status bar text come first, so both are in place before any child window
        ' opens. The tray icon and saved settings are then loaded before the licence check runs.
        Call StyleXP(Me)

        sbpSystemUser.Text = "Current User: " & SystemInformation.UserName
        sbpAppUser.Text = "No User Logged into Video Junky"

        LoadTrayIcon()
        LoadSettings()

        ' If checkProdValidity returns True, the normal opening page is shown. Otherwise the
        ' validity window is shown, and its content depends on whether the evaluation period is
        ' over.
        Dim ValidateApp As New clsAppValidate

        If ValidateApp.checkProdValidity = True Then
            Dim OpenPage As New frmOpenPage
            ' The child window's parent is MainForm, not Me, which is the same pattern every menu
            ' handler below follows.
            OpenPage.MdiParent = MainForm
            OpenPage.Show()
        Else
            Dim AppValid As New frmProductValidity
            ' When the evaluation has ended, the evaluate button is hidden, so the user cannot
            ' keep evaluating, and the message is replaced with a subscription notice. While
            ' evaluation time remains, the button stays visible and the window's own message is
            ' kept.
            If ValidateApp.IsEvaluationPeriodOver = True Then
                AppValid.cmdEvaluate.Visible = False
                AppValid.lblMessage.Text = "Welcome to Video Junky. We hope that you have enjoyed evaluating Video Junky and will continue to use this product to manage your store. To continue using Video Junky you need to subscribe for monthly licencing. If you require an extention on the evaluation period, you can contact the developer or visit the Video Junky website at http://www.product-site.example/Subscribe.html ."
            Else
                AppValid.cmdEvaluate.Visible = True
            End If

            AppValid.MdiParent = MainForm
            AppValid.Show()
        End If
        ' The validator is not needed after the choice above, so the reference is released here.
        ValidateApp = Nothing

    End Sub
#End Region

#Region "Menus"

#Region "File Menu"
    Private Sub mnuFile_LockVJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_LockVJ.Click
        ' The wait cursor is set but never restored in this handler. Any reset has to come from
        ' the lock window or later code.
        WaitCursor()
        Dim LockVJ As frmLockVJ
        Try
            LockVJ = New frmLockVJ
            With LockVJ
                ' Keeping the modal lock window out of the taskbar means it shows no separate
                ' button there while it blocks the main window.
                .ShowInTaskbar = False
                .ShowDialog()
                ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
                ' disposed explicitly once the user leaves it.
                .Dispose()
            End With
        Catch ex As Exception
            ' AppErrors receives, in order, the exception message, its source, a description of
            ' the action that failed and the name of this form.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Lock VJ Interface", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuSwitchUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSwitchUser.Click
        WaitCursor()
        Try
            ' SwitchUser is not a local variable, so each click replaces whatever window it held
            ' before. Any exception is swallowed silently, with no message and no cursor reset.
            SwitchUser = New frmSecurity_SelectUser
            SwitchUser.ShowDialog()
            SwitchUser.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuExitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitApp.Click
        WaitCursor()
        ' The menu exit and the window's Closing handler both end up in ExitApp, so shutdown logic
        ' lives in one place.
        ExitApp()
    End Sub
#End Region

#Region "System Menu"
    Private Sub mnuImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportData.Click
        WaitCursor()
        Dim ImportMenu As frmImport_Menu
        Try
            ImportMenu = New frmImport_Menu
            With ImportMenu
                ' The import menu is modal, and the Finally below restores the cursor once it
                ' closes or fails to open.
                .ShowDialog()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Import Rental Template", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub
#End Region

#Region "View Menu"
    Private Sub mnuView_SideBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuView_SideBar.Click
        WaitCursor()
        Try
            ' The menu item's Checked state decides the direction of the toggle, and both the bar
            ' and the check mark are flipped together so they stay in step.
            If mnuView_SideBar.Checked = True Then
                cmdbarSideBar.Visible = False
                mnuView_SideBar.Checked = False
            Else
                cmdbarSideBar.Visible = True
                mnuView_SideBar.Checked = True
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Main Interface View", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuView_StatusBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuView_StatusBar.Click
        Try
            WaitCursor()
            ' This uses the same Checked-driven toggle as the side bar, here for the status bar.
            If mnuView_StatusBar.Checked = True Then
                statusbar.Visible = False
                mnuView_StatusBar.Checked = False
            Else
                statusbar.Visible = True
                mnuView_StatusBar.Checked = True
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Main Interface View", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuView_TopToolBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuView_TopToolBar.Click
        Try
            WaitCursor()
            ' Unlike the two handlers above, this toggle reads the toolbar's own Visible property.
            ' If the check mark and the toolbar ever disagree, the toolbar's state wins and the
            ' check mark is brought into line.
            If tblTransaction.Visible = True Then
                tblTransaction.Visible = False
                mnuView_TopToolBar.Checked = False
            Else
                tblTransaction.Visible = True
                mnuView_TopToolBar.Checked = True
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Main Interface View", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuView_ShowLoggedOnUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuView_ShowLoggedOnUser.Click
        Dim ConfigSettings As clsConfigSettingClass
        Try
            WaitCursor()
            ConfigSettings = New clsConfigSettingClass
            ' The config file is always the one in the application's startup folder, whatever the
            ' current directory is.
            ConfigSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Besides toggling the user panel, the new state is written to the ShowUserPhoto key
            ' as the text "TRUE" or "FALSE", so the choice is kept in the config file.
            If pnlSysUser.Visible = True Then
                pnlSysUser.Visible = False
                mnuView_ShowLoggedOnUser.Checked = False
                With ConfigSettings
                    .MyPut("ShowUserPhoto", "FALSE")
                End With
            Else
                pnlSysUser.Visible = True
                mnuView_ShowLoggedOnUser.Checked = True
                With ConfigSettings
                    .MyPut("ShowUserPhoto", "TRUE")
                End With
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Changing Main Interface View", Me.Name.ToString)
        End Try
    End Sub
#End Region

#Region "Customers Menu"
    Private Sub mnuAddCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddCustomer.Click
        WaitCursor()
        Dim NewCustomer As frmCustomers_Add
        Dim ConfigSettings As clsConfigSettingClass
        Try
            ' The window is shown before its fields are filled, so the user may briefly see it
            ' partly loaded. If any later step throws, it stays open with only some fields set.
            NewCustomer = New frmCustomers_Add
            With NewCustomer
                .MdiParent = MainForm
                .Show()
                ' The non-local NewCustPhoto is cleared so that no photo path left from an earlier
                ' new-customer window carries over.
                NewCustPhoto = ""
                ' The number is taken after the window has joined MainForm's children. For
                ' example, with two child windows already open, this one gets "3".
                .FormNum = CStr(MainForm.MdiChildren.Length)
                .Text = "New Customer"
                .picCustPhoto.Image = ImgNoCustPhoto.Image
                .LoadContractPlans()
                .LoadCustomerTypes()
                ConfigSettings = New clsConfigSettingClass
                ConfigSettings.DocumentName = Application.StartupPath & "\Video_Junky.config"
                ' IDChars must hold whole-number text. For example, "13" limits the ID box to 13
                ' characters. Missing or non-numeric text makes CInt throw, and the error is
                ' reported through AppErrors.
                .tbxIDNo.MaxLength = CInt(ConfigSettings.MyGet("IDChars"))
                ' AutoActivateAccount must be text CBool accepts, such as "True" or "False". It
                ' sets the default of the activate-account box.
                .chbActivate_Acc.Checked = CBool(ConfigSettings.MyGet("AutoActivateAccount"))
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading New Customer Interface", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuCust_AdjustBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_AdjustBalance.Click
        WaitCursor()
        Try
            ' This frmFindCustomer window reads TransType to decide what happens with the customer
            ' the user picks. Here "BalanceAdjustment" selects a balance change. The string must
            ' match exactly what the search window tests for.
            SearchCust = New frmFindCustomer
            SearchCust.TransType = "BalanceAdjustment"
            SearchCust.MdiParent = MainForm
            SearchCust.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_NewContPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_NewContPayment.Click
        WaitCursor()
        Try
            SearchCust = New frmFindCustomer
            ' This is the same shared search window, with "NewContPayment" selecting a contract
            ' payment.
            SearchCust.TransType = "NewContPayment"
            SearchCust.MdiParent = MainForm
            SearchCust.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuEditCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCustomer.Click
        WaitCursor()
        Try
            SearchCust = New frmFindCustomer
            ' With "EditCustomer", the chosen customer is opened for editing.
            SearchCust.TransType = "EditCustomer"
            SearchCust.MdiParent = MainForm
            SearchCust.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_AddRemoveTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_AddRemoveTypes.Click
        WaitCursor()
        Dim CustomerTypes As frmCustomers_CustomerTypes
        Try
            ' The customer-types window is shown as a plain MDI child. Any error is ignored and
            ' the wait cursor is left as it is.
            CustomerTypes = New frmCustomers_CustomerTypes
            With CustomerTypes
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuContractPlan_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContractPlan_New.Click
        WaitCursor()
        Try
            ' Of the two contract-plan handlers, only this one restores the cursor in Finally.
            Dim NewContractPlan As New frmContractPlans_New
            NewContractPlan.MdiParent = MainForm
            NewContractPlan.Show()
        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub mnuContractPlan_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContractPlan_Edit.Click
        WaitCursor()
        Try
            ' This handler has no Finally, so the wait cursor set above is not reset here.
            Dim EditContractPlan As New frmContractPlans_EditView
            EditContractPlan.MdiParent = MainForm
            EditContractPlan.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_PayFines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_PayFines.Click
        WaitCursor()
        Try
            SearchCust = New frmFindCustomer
            ' With "CustomerFinePayment", the search window leads to paying fines.
            SearchCust.TransType = "CustomerFinePayment"
            SearchCust.MdiParent = MainForm
            SearchCust.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_CheckCustomersBirthday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_CheckCustomersBirthday.Click
        Try
            ' The birthday lookup runs straight away on the UI thread without the wait cursor.
            ' What it shows is up to GetCustomerWithBdayToday.
            Dim PublicFunctions As New clsPublicFunctions
            PublicFunctions.GetCustomerWithBdayToday()
        Catch ex As Exception
            AppErrors(ex.Message.ToString, ex.Source.ToString, "Checking Customers Birthday", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuCust_DeleteFines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_DeleteFines.Click
        WaitCursor()
        Try
            SearchCust = New frmFindCustomer
            ' This TransType contains spaces, unlike the others, and is passed exactly as written.
            SearchCust.TransType = "Delete Customer Fines"
            SearchCust.MdiParent = MainForm
            SearchCust.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_AddWishlistItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_AddWishlistItem.Click
        WaitCursor()
        Dim FindCustomer As frmFindCustomer
        Try
            ' A local variable is used here instead of SearchCust, so opening a wishlist search
            ' does not replace the SearchCust reference.
            FindCustomer = New frmFindCustomer
            With FindCustomer
                .TransType = "NewWishlistItem"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_ViewEditWishlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_ViewEditWishlist.Click
        WaitCursor()
        Dim FindCustomer As frmFindCustomer
        Try
            ' Again a local search window is used, this time with "EditWishlist".
            FindCustomer = New frmFindCustomer
            With FindCustomer
                .TransType = "EditWishlist"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCust_Register_Fingerprints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCust_Register_Fingerprints.Click
        Dim FindCustomer As frmFindCustomer
        Try
            ' Fingerprint registration is refused while the customer identification dialog is
            ' open.
            If IdentifyCustDialogisOpen = True Then
                MessageBox.Show("You cannot register fingerprints while the Customer Identification dialog is open." & vbCrLf & vbCrLf & "Please close it and try this option again.", "Video Junky: Fingerprint Registration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The guard above runs first, and only then is the search window opened in
            ' fingerprint-registration mode. No wait cursor is set in this handler.
            FindCustomer = New frmFindCustomer
            With FindCustomer
                .TransType = "Register_Fingerprints"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Rentals Menu"
    Private Sub mnuRentals_NewRentalItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_NewRentalItem.Click
        WaitCursor()
        Try
            ' NewRentalItem is non-local, so each click replaces the reference it held before.
            NewRentalItem = New frmRentals_Add_Item
            With NewRentalItem
                ' Both money boxes start at zero in the current culture's currency format with two
                ' decimals, and the lists are filled before the window is shown.
                .tbxCostPrice.Text = FormatCurrency(0, 2)
                .tbxTotalIncome.Text = FormatCurrency(0, 2)
                .GetCategories()
                .LoadRentalTypeList()
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading New Rental Item Interface", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuRentals_ViewEditRentalItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_ViewEditRentalItems.Click
        WaitCursor()
        Try
            ' FindRentalItem is non-local, and "EditRentalItem" tells the item search to open the
            ' chosen item for editing.
            FindRentalItem = New frmRentals_FindItem
            With FindRentalItem
                .TransType = "EditRentalItem"
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuRentals_TagLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_TagLookup.Click
        WaitCursor()
        Dim TagLookup As frmRentals_TagLookup
        Try
            ' The tag-lookup window is a plain MDI child, and errors are dropped without a
            ' message.
            TagLookup = New frmRentals_TagLookup
            With TagLookup
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuRentals_ChangeRefNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_ChangeRefNo.Click
        WaitCursor()
        Dim ChangeTagNo As frmRentals_ChangeTagNo
        Try
            ' The window for changing a rental's reference number is also a plain MDI child, with
            ' errors dropped.
            ChangeTagNo = New frmRentals_ChangeTagNo
            With ChangeTagNo
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuRentals_RentalType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_RentalType.Click
        WaitCursor()
        Dim RentalTypes As frmRentals_RentalTypes
        Try
            ' The rental types window opens with no data loaded by this handler.
            RentalTypes = New frmRentals_RentalTypes
            With RentalTypes
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuRentals_ManageGenres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_ManageGenres.Click
        WaitCursor()
        Dim RentalGenres As frmRentals_RentalGenres
        Try
            ' The genres window is shown the same way, and the wait cursor is not restored.
            RentalGenres = New frmRentals_RentalGenres
            With RentalGenres
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuRentals_CreateCategory_Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_CreateCategory.Click
        WaitCursor()
        Dim CreateCategory As frmRental_Categories_Create
        Try
            ' This handler resets the cursor in Finally, unlike the view/edit category handler
            ' below.
            CreateCategory = New frmRental_Categories_Create
            With CreateCategory
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub mnuRentals_ViewEditCategory_ViewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_ViewEditCategory.Click
        WaitCursor()
        Dim ViewEditCategory As frmRental_Categories_ViewEdit
        Try
            ' No Finally here, so the cursor stays in its wait state after this handler.
            ViewEditCategory = New frmRental_Categories_ViewEdit
            With ViewEditCategory
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuRentals_MoveRentalsBetweenCategories_ChangeRentalCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_MoveRentalsBetweenCategories.Click
        WaitCursor()
        Dim ChangeCategories As frmRentals_ChangeCategories
        Try
            ' Maximum is 100, so the values below read as percentages: 10 before the window is
            ' built, 30 before Show, 70 after categories, 100 after items, then back to 0. If a
            ' step throws, the bar is set back to 0 and the error is reported.
            MainForm.Progressbar.Maximum = 100
            MainForm.Progressbar.Value = 10
            ' The progress bar belongs to MainForm, not this window, so the value set here shows
            ' there.
            ChangeCategories = New frmRentals_ChangeCategories
            With ChangeCategories
                .MdiParent = MainForm
                MainForm.Progressbar.Value = 30
                ' Show comes before the data loads, so the window is visible while categories and
                ' items are filled.
                .Show()
                .GetCategories()
                MainForm.Progressbar.Value = 70
                ' GetCategories has to run first so the category box has a selected value. The
                ' item list is then loaded for whichever category that box shows first.
                .LoadAllItems(CStr(.cmbItemCategory.SelectedValue))
                MainForm.Progressbar.Value = 100
            End With
            MainForm.Progressbar.Value = 0
        Catch ex As Exception
            MainForm.Progressbar.Value = 0
            AppErrors(ex.Message, ex.Source.ToString, "Loading Change Rental Categories Interface", Me.Name.ToString)
        End Try
    End Sub

    Private Sub mnuRentals_TransferToStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_TransferToStock.Click
        Try
            ' Unlike the handlers above, none of the next few set the wait cursor, and their bare
            ' Catch drops any error.
            Dim TransferToStock As New frmRentals_TransferToStock
            With TransferToStock
                .MdiParent = MainForm
                .Show()
            End With
        Catch
        End Try
    End Sub

    Private Sub mnuRentals_UndoTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_Transfers_ViewAll.Click
        Try
            ' Despite the handler's name, it handles the menu item that views all transfers and
            ' opens the transferred-items list.
            Dim TransferredList As New frmRentals_TransferredList
            With TransferredList
                .MdiParent = MainForm
                .Show()
            End With
        Catch
        End Try
    End Sub

    Private Sub mnuRentals_ComingSoon_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_ComingSoon_Add.Click
        Try
            ' This opens the window for adding an upcoming title.
            Dim ComingSoonAdd As New frmRentals_ComingSoon_Add
            With ComingSoonAdd
                .MdiParent = MainForm
                .Show()
            End With
        Catch
        End Try
    End Sub

    Private Sub mnuRentals_ComingSoon_ViewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_ComingSoon_ViewEdit.Click
        Try
            Dim ComingSoonList As New frmRentals_ComingSoon_List
            With ComingSoonList
                ' "EditComingSoonList" tells the list window to allow editing of its entries.
                .TransType = "EditComingSoonList"
                .MdiParent = MainForm
                .Show()
            End With
        Catch
        End Try
    End Sub

    Private Sub mnuRentals_AutoMapTrailersnCovers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_AutoMapTrailersnCovers.Click
        Try
            ' The trailer-and-cover mapping window opens as a plain MDI child with no data loaded
            ' here.
            Dim AutoMap As New frmRentals_AutoMapTnC
            With AutoMap
                .MdiParent = MainForm
                .Show()
            End With
        Catch
        End Try
    End Sub

    Private Sub mnuRentals_PlayTrailers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentals_PlayTrailers.Click
        Try
            Dim TrailerFinder As New frmTrailerFinder
            With TrailerFinder
                .MdiParent = MainForm
                .Show()
                ' Setting Normal first makes the later Maximized assignment a real state change,
                ' so the child fills MainForm even if its state already read as maximized.
                .WindowState = FormWindowState.Normal
                .WindowState = FormWindowState.Maximized
            End With
        Catch
        End Try
    End Sub
#End Region

#Region "Products Menu"
    Private Sub mnuProd_AddSuppliers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_AddSuppliers.Click
        WaitCursor()
        Dim AddSupplier As frmProd_Add_Supplier
        Try
            ' The supplier windows and the product-type window all restore the cursor in Finally,
            ' whether or not opening succeeds.
            AddSupplier = New frmProd_Add_Supplier
            With AddSupplier
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub mnuProd_ViewEditSuppliers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_ViewEditSuppliers.Click
        WaitCursor()
        Dim ViewEditSuppliers As frmProd_ViewEdit_Suppliers
        Try
            ' This opens the supplier view/edit window and resets the cursor afterwards.
            ViewEditSuppliers = New frmProd_ViewEdit_Suppliers
            With ViewEditSuppliers
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub mnuProd_AddProdTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_AddProdTypes.Click
        WaitCursor()
        Dim ProductTypes As frmProd_ProductTypes
        Try
            ' The product types window opens with no data loaded by this handler.
            ProductTypes = New frmProd_ProductTypes
            With ProductTypes
                .MdiParent = MainForm
                .Show()
            End With
        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub mnuProd_AddProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_AddProducts.Click
        WaitCursor()
        Dim AddProducts As frmProd_Add_Products
        Try
            AddProducts = New frmProd_Add_Products
            With AddProducts
                .MdiParent = MainForm
                ' Unlike the new-customer window, this one has its customer types and suppliers
                ' loaded before Show, so it appears already filled.
                .LoadCustomerTypes()
                .GetSuppliers()
                .Show()
            End With
        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try
    End Sub
#End Region

#End Region

#Region "Events"
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Once the shutdown window or the licence check has chosen to end the program, the window closes.
        If AppExiting Then Exit Sub
        ' Cancelling keeps the window open whatever else asked it to close, so shutdown always goes
        ' through ExitApp, the same routine the File > Exit menu calls. Without this line the form
        ' would also close by itself once ExitApp returns.
        e.Cancel = True
        ExitApp()
    End Sub
#End Region

End Class
