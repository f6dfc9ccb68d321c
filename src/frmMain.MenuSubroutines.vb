' Handles the main form's menu commands, mostly by creating a new form and showing it as a child
' window of MainForm, sometimes as a modal dialog, and occasionally by calling a helper. Most
' handlers call WaitCursor first, but only some pair it with RestoreCursor in a Finally block.
' Handlers also differ on failure: some pass the exception to AppErrors and others drop it in an
' empty Catch. Shared state sits in fields such as SearchCust, BackupDB, Options and
' IdentifyCustDialogisOpen, which keep the latest form or flag beyond a single click. The
' new-rental command reads a settings file to choose between fingerprint identification and a
' plain customer search.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Imports Video_Junky_2006.SubMain
Imports NsoftwareSMS
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "MENU SUBROUTINES - PRODUCT"

    ''GRID VIEW PRODUCTS
    Private Sub mnuProd_ViewEditProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_ViewEditProducts.Click

        ' The three product commands build the same list form and follow the same steps, differing
        ' only in the OperationType string handed to it.
        WaitCursor()
        Try

            Dim frmProductList As New frmProd_ProductList
            With frmProductList
                ' MdiParent is set before LoadProducts, so the list is filled while the form
                ' already belongs to MainForm but before it is visible.
                .MdiParent = MainForm
                .LoadProducts()
                ' OperationType is set after loading but before Show, so the value is in place by
                ' the time the form appears; the exact text is what the form receives, so changing
                ' its spelling changes the value it sees.
                .OperationType = "Edit Product"
                .Show()
            End With

        Catch ex As Exception
            ' Of the three product commands, only this one reports a failure, through AppErrors
            ' with the context "Loading Products" and this form's name.
            AppErrors(ex.Message, ex.Source, "Loading Products", Me.Name.ToString)
        Finally
            ' Finally runs on success and on failure, so RestoreCursor follows the WaitCursor call
            ' either way.
            RestoreCursor()
        End Try

    End Sub

    ''GRID VIEW PRODUCTS FOR STOCK ADJUSTMENTS
    Private Sub mnuProd_AdjustStockLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_AdjustStockLevel.Click

        WaitCursor()
        Try

            Dim frmProductList As New frmProd_ProductList
            With frmProductList
                .MdiParent = MainForm
                .LoadProducts()
                ' Same sequence as the edit command; only this OperationType string differs, and a
                ' failure is dropped by the empty Catch.
                .OperationType = "Adjust Stock"
                .Show()
            End With

        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''GRID VIEW PRODUCTS TO RECEIVE STOCK
    Private Sub mnuProd_ReceiveStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProd_ReceiveStock.Click

        WaitCursor()
        Try

            Dim frmProductList As New frmProd_ProductList
            With frmProductList
                .MdiParent = MainForm
                .LoadProducts()
                ' Same sequence again, with "Receive Stock" as the operation passed to the list
                ' form.
                .OperationType = "Receive Stock"
                .Show()
            End With

        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - TRANSACTIONS"

    ''SearchCust NEW RESERVATION
    Private Sub mnuTrans_NewReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_NewReservation.Click

        WaitCursor()
        Try

            ' The form is stored in the SearchCust field rather than a local, so each click
            ' replaces that field's reference with the newest search form; TransType tells the
            ' form which flow started it.
            SearchCust = New frmFindCustomer
            With SearchCust
                .TransType = "NewReservation"
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''EDIT RESERVATION
    Private Sub mnuTrans_ViewEditReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_ViewEditReservation.Click

        WaitCursor()
        Try

            ' Opens the reservation editor as a child of MainForm; a failure here is dropped by
            ' the empty Catch.
            Dim frmEditReservation As New frmReservations_Edit
            With frmEditReservation
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''START FAST RETURNS
    Private Sub mnuTrans_FastReturns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_FastReturns.Click

        WaitCursor()
        Try

            ' Fast returns, bulk returns, swap, void, unreturn and new sale all use one pattern:
            ' create the form, attach it to MainForm, show it, and drop any exception in an empty
            ' Catch.
            Dim frmFastReturns As New frmRental_Trans_FastReturns
            With frmFastReturns
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''SearchCust NEW RENTAL TRANS
    Private Sub mnuTrans_NewRental_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_NewRental.Click

        WaitCursor()

        Try


            ' A new settings object is created on each click and pointed at a config file in the
            ' application's startup folder, so the file must sit beside the executable.
            Dim mConfigSetting As New clsConfigSettingClass
            mConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky_FingerprintSettings.config"


            ' When the setting cannot convert to Boolean, CBool throws. That ends in the
            ' Catch below, and neither customer search opens.
            With mConfigSetting

                'CHECK WHETHER FINGERPRINT IDENTIFICATION IS ENABLED' BUSINESS SETTINGS
                If CBool(.MyGet("UseFPIdentification")) = True Then


                    ' Only the fingerprint path refuses a second window.
                    If IdentifyCustDialogisOpen = True Then 'TEST IF THE FINGERPRINT DIALOG IS ALREADY OPEN

                        ' For example, a second click while the flag is True shows this message
                        ' and returns before any new form is created.
                        MessageBox.Show("The fingerprint identity dialog is already open", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub

                    End If

                    'SHOW FP IDENTIFICATION 
                    Dim FPIDCust As New frmFP_IdentifyCustomer
                    With FPIDCust
                        .MdiParent = MainForm
                        .TransType = "NewRental_Trans"
                        .Show()

                    End With
                    ' The flag is raised only after Show returns; if creating or showing the form
                    ' throws, the Catch runs and the flag keeps its previous value. Nothing in
                    ' this handler lowers it again.
                    IdentifyCustDialogisOpen = True


                    'SHOW NORMAL CUSTOMER SEARCH
                Else

                    ' With the setting False, the plain search form goes into SearchCust with the
                    ' same TransType string the fingerprint form receives, and no open-window
                    ' check is made.
                    SearchCust = New frmFindCustomer
                    With SearchCust
                        .TransType = "NewRental_Trans"
                        .MdiParent = MainForm
                        .Show()

                    End With

                End If

            End With

        Catch ex As Exception
            ' A bad setting value, a settings-file problem or a form failure all end here and are
            ' logged with the context "New Rental".
            AppErrors(ex.Message, ex.Source, "New Rental", Me.Name.ToString)
        End Try

    End Sub

    ''START BULK RETURNS
    Private Sub mnuTrans_BulkReturns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_BulkReturns.Click

        WaitCursor()
        Try

            Dim frmBulkReturns As New frmRental_Trans_BulkReturns
            With frmBulkReturns
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''START SWOP ITEM
    Private Sub mnuTrans_SwopRentedItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_SwopRentedItem.Click

        WaitCursor()
        Try

            Dim frmSwopITem As New frmRental_Trans_SwopRentedItem
            With frmSwopITem
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''START VOID RENTAL
    Private Sub mnuTrans_VoidRentalTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_VoidRentalTrans.Click

        WaitCursor()
        Try

            Dim frmSelectRentalTrans As New frmRental_Trans_SelectRentalTrans
            With frmSelectRentalTrans
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''TRANSFER RENTAL ITEM TO 'NOT YET RETURNED'
    Private Sub mnuTrans_UnReturnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_UnReturnItem.Click

        WaitCursor()
        Try

            Dim frmUnreturnItem As New frmRental_Trans_UnreturnRental
            With frmUnreturnItem
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''SHOW ALL TRANSACTIONS FOR A CUSTOMER, AND ALLOW RECEIPT TO BE REPRINTED
    Private Sub mnuTrans_PrintReceipts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_PrintReceipts.Click

        WaitCursor()
        Try

            Dim frmPrintReceipt As New frmRental_Trans_PrintReceipt
            With frmPrintReceipt
                .MdiParent = MainForm
                ' Transactions are loaded before Show, so the list is filled before the form
                ' appears; if loading throws, the Catch runs and the form is never shown.
                .LoadAllTransactions()
                .Show()
            End With

        Catch ex As Exception
            ' Print-receipt failures are logged, unlike most of the other transaction commands,
            ' which drop them.
            AppErrors(ex.Message, ex.Source, "Print Receipts", Me.Name.ToString)
        End Try

    End Sub

    ''START NEW SALE
    Private Sub mnuTrans_NewSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_NewSale.Click

        WaitCursor()
        Try

            ' A new sale opens as its own child form; several sales can be open at once because
            ' each click creates a fresh instance.
            Dim frmNewSale As New frmProdSales_NewTrans
            With frmNewSale
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''VOID SALE
    Private Sub mnuTrans_VoidSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrans_VoidSale.Click

        WaitCursor()
        Try

            ' The void-sale selector reuses the local name frmNewSale but is a different form type
            ' from the one opened by the new-sale command.
            Dim frmNewSale As New frmVoidTrans_SelectSaleTrans
            With frmNewSale
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - TOOLS"

    ''SHOW BUSINESS OPTIONS
    Private Sub mnuTools_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_Options.Click

        WaitCursor()
        Try

            ' Options is a field, so the instance can be reached by name while the modal dialog is
            ' open.
            Options = New frmOptions
            ' ShowDialog blocks this handler until the options dialog closes.
            Options.ShowDialog()
            ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
            ' disposed here; the Options field still refers to the disposed instance afterwards.
            Options.Dispose()

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Opening Options", Me.Name.ToString)
        End Try

    End Sub

    ''OPEN LABEL MAKER
    Private Sub mnuTools_LabelMaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_LabelMaker.Click

        WaitCursor()
        Try

            ' The label maker opens as a non-modal child of MainForm; a failure is dropped.
            Dim frmLabels As New frmBarcodePrinter
            With frmLabels
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - PROMOTIONS"

    ''NEW RENTAL PROMOTION
    Private Sub mnuRentalPromo_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentalPromo_New.Click

        WaitCursor()
        Try

            Dim frmNewRentalPromo As New frmPromotions_NewRentalPromo
            ' The promotion creators open as modal dialogs rather than MDI children, so this
            ' handler waits until the dialog closes.
            frmNewRentalPromo.ShowDialog()

        Catch ex As Exception
        End Try

    End Sub

    ''NEW CROSS CATEGORY PROMOTION
    Private Sub mnuCrossCatPromo_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrossCatPromo_New.Click

        WaitCursor()
        Try

            Dim frmNewCrossPromo As New frmPromotions_NewCrossRentalPromo
            ' Same modal pattern as the rental promotion creator.
            frmNewCrossPromo.ShowDialog()

        Catch ex As Exception
        End Try

    End Sub

    ''NEW HALF PRICE CROSS CATEGORY PROMOTION
    Private Sub mnuCrossCatPromo_HalpPrice_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrossCatPromo_HalpPrice_New.Click

        WaitCursor()
        Try

            Dim frmNewCrossPromoHalfPrice As New frmPromotions_NewCrossRentalPromo_HalfPrice
            ' Same modal pattern for the half-price variant.
            frmNewCrossPromoHalfPrice.ShowDialog()

        Catch ex As Exception
        End Try

    End Sub

    ''VIEW / EDIT RENTAL PROMOTIONS
    Private Sub mnuRentalPromo_ViewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRentalPromo_ViewEdit.Click

        WaitCursor()
        Try

            Dim frmEditRentalPromo As New frmPromotions_EditRentalPromo
            With frmEditRentalPromo
                ' Show comes before GetCategories and LoadPromotions, so the form is already
                ' visible while it loads; if either load throws, the form stays open and the error
                ' reaches AppErrors.
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
                .GetCategories()
                .LoadPromotions()
            End With

        Catch ex As Exception
            AppErrors(ex.Message, ex.Source, "Edit Rental Promotions", Me.Name.ToString)
        End Try

    End Sub

    ''VIEW / EDIT CROSS CATEGORY PROMOTIONS
    Private Sub mnuCrossCatPromo_ViewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrossCatPromo_ViewEdit.Click

        WaitCursor()
        Try

            Dim frmEditCrossPromo As New frmPromotions_EditCrossRentalPromo
            With frmEditCrossPromo
                ' Same order as the rental promotion editor (show, then categories, then
                ' promotions), but a failure here is dropped instead of logged.
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
                .GetCategories()
                .LoadPromotions()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''VIEW / EDIT HALF PRICE CROSS CATEGORY PROMOTIONS
    Private Sub mnuCrossCatPromo_HalpPrice_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrossCatPromo_HalpPrice_Edit.Click

        WaitCursor()
        Try

            Dim frmEditCrossPromoHalfPrice As New frmPromotions_EditCrossRentalPromo_Halfprice
            With frmEditCrossPromoHalfPrice
                ' Same show-then-load order for the half-price editor, with errors dropped.
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
                .GetCategories()
                .LoadPromotions()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''NEW CUSTOMER TYPE DISCOUNT
    Private Sub mnuCustTypeDisc_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustTypeDisc_New.Click

        WaitCursor()
        Try

            Dim frmNewCustTypeDisc As New frmPromotions_NewCustTypeDisc
            With frmNewCustTypeDisc
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
                ' Customer types load only after the form is shown, so the form appears before its
                ' type list is filled.
                .LoadCustomerTypes()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''EDIT CUSTOMER TYPE DISCOUNTS
    Private Sub mnuCustTypeDisc_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustTypeDisc_Edit.Click

        WaitCursor()
        Try

            Dim frmEditCustTypeDisc As New frmPromotions_EditCustTypeDisc
            With frmEditCustTypeDisc
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
                ' Types are fetched before promotions, matching the categories-then-promotions
                ' order the other promotion editors use.
                .GetTypes()
                .LoadPromotions()
            End With

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - USERS AND SMS"

    ''CREATE NEW USER
    Private Sub mnuTools_CreateUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_CreateUser.Click

        WaitCursor()
        Try

            ' The user forms open as MDI children hidden from the taskbar, like the promotion
            ' editors.
            Dim frmCreateUser As New frmUsers_CreateUser
            With frmCreateUser
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''EDIT USERNAME
    Private Sub mnuTools_ViewEditUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_ViewEditUsers.Click

        WaitCursor()
        Try

            Dim frmEditUser As New frmSecurity_SelectUser2
            With frmEditUser
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''VIEW APPLICATION ERRORS
    Private Sub mnuTools_ErrorViewer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_ErrorViewer.Click

        WaitCursor()
        Try

            Dim frmAppErrors As New frmApplicationError_Viewer
            With frmAppErrors
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
            ' Exit Sub inside the Catch still runs the Finally block first, so RestoreCursor is
            ' called even on failure.
            Exit Sub
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''SEND SMSs
    Private Sub mnuTools_SendSMSs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTools_SendSMSs.Click

        WaitCursor()
        Try

            ' The SMS handlers share the error viewer's shape: a failure exits the handler
            ' silently, while Finally still calls RestoreCursor.
            Dim frmSMSGenerator As New frmSMS_Generator
            With frmSMSGenerator
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
            Exit Sub
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''RECEIVE SMSs
    Private Sub mnuTools_ReceiveSMSs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTools_ReceiveSMSs.Click

        WaitCursor()
        Try

            ' Opens the received-SMS form as a child of MainForm.
            Dim frmReceivedSMSs As New frmSMS_ReceivcedSMSs
            With frmReceivedSMSs
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
            Exit Sub
        Finally
            RestoreCursor()
        End Try

    End Sub

    ''INSERT SMS MESSAGE TEMPLATES
    Private Sub mnuTools_AddRemoveSMSTemplates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTools_AddRemoveSMSTemplates.Click

        WaitCursor()
        Try

            ' Opens the template form as a child of MainForm.
            Dim frmAddRemoveSMSTemplate As New frmSMS_AddRemoveTemplates
            With frmAddRemoveSMSTemplate
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
            Exit Sub
        Finally
            RestoreCursor()
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - DATABASE"

    ''BACKUP NOW
    Private Sub mnuDB_BackupNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDB_BackupNow.Click

        WaitCursor()
        Try

            ' The backup form is kept in the BackupDB field, so each click replaces the field's
            ' reference with the newest instance.
            BackupDB = New frmDB_Backup
            With BackupDB
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

    ''COMPACT & REPAIR 
    Private Sub mnuDB_CompactRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDB_CompactRepair.Click

        WaitCursor()
        Try

            Dim LoadResult As DialogResult
            ' The warning appears before any database form exists; only a Yes answer creates the
            ' compact-and-repair dialog, and any other answer ends the handler with nothing
            ' opened.
            LoadResult = MessageBox.Show( _
                    "WARNING: Please make sure that video junky is not running on other computers." & vbCrLf & vbCrLf & "Would you like to continue?", _
                    "Compact & Repair databases", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            If LoadResult = System.Windows.Forms.DialogResult.Yes Then

                Dim CompactDB As New frmDB_CompactRepair
                ' The compact form is modal, so it is shown on its own rather than as a child of
                ' MainForm.
                CompactDB.ShowDialog()

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''PASSWORDS
    Private Sub mnuDB_Passwords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDB_Passwords.Click

        WaitCursor()
        Try

            Dim LoadResult As DialogResult
            ' Same confirmation guard, here in front of the password-change dialog.
            LoadResult = MessageBox.Show( _
                    "WARNING: Please make sure that video junky is not running on other computers." & vbCrLf & vbCrLf & "Would you like to continue?", _
                    "Change Database Passwords", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            If LoadResult = System.Windows.Forms.DialogResult.Yes Then

                Dim ChangePasswords As New frmDB_ChangeDBPassword
                ChangePasswords.ShowDialog()

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''RESTORE 
    Private Sub mnuDB_RestoreDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDB_RestoreDB.Click

        WaitCursor()
        Try

            Dim LoadResult As DialogResult
            ' Same confirmation guard in front of the restore dialog; answering No leaves the
            ' databases untouched by this handler.
            LoadResult = MessageBox.Show( _
                    "WARNING: Please make sure that video junky is not running on other computers." & vbCrLf & vbCrLf & "Would you like to continue?", _
                    "Database Restorations", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            If LoadResult = System.Windows.Forms.DialogResult.Yes Then

                Dim DBRestore As New frmDB_Restore
                DBRestore.ShowDialog()

            End If

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - REPORTS"

    ''SHOW REPORT MANAGER
    Private Sub mnuReportManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportManager.Click

        WaitCursor()
        Try

            ' The report manager opens as a taskbar-hidden child of MainForm; a failure is
            ' dropped.
            Dim ReportManagerForm As New frmReportManager
            With ReportManagerForm
                .ShowInTaskbar = False
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "MENU SUBROUTINES - ARRANGE"

    ''ARRANGE CASCADE
    Private Sub mnuArrange_Cascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArrange_Cascade.Click

        WaitCursor()
        ' LayoutMdi rearranges the MDI children of MainForm, which includes every form the
        ' handlers above attached through MdiParent; modal dialogs are not affected.
        MainForm.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)

    End Sub

    ''ARRANGE TILE VERTICAL
    Private Sub mnuArrange_Tile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArrange_Tile.Click

        WaitCursor()
        ' TileVertical places the open child windows side by side.
        MainForm.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)

    End Sub
#End Region

#Region "MENU SUBROUTINES - HELP"
    ''BRING UP HELP FILE
    Private Sub mnuHelp_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_Help.Click

        WaitCursor()
        Try

            'BRING UP THE HELP FILE
            System.Diagnostics.Process.Start(Application.StartupPath & "\Video Junky Help.chm")

        Catch ex As Exception

            ' Process.Start opens the file with the program Windows associates with its extension;
            ' a missing file or a missing association throws, and the error is logged as "Running
            ' Help".
            AppErrors(ex.Message, ex.Source, "Running Help", Me.Name.ToString)

        Finally

            RestoreCursor()

        End Try

    End Sub

    ''BRING UP USER GUIDE
    Private Sub mnuHelp_UserGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_UserGuide.Click

        WaitCursor()
        Try

            'BRING UP THE USER GUIDE
            System.Diagnostics.Process.Start(Application.StartupPath & "\Video Junky Manual.pdf")

        Catch ex As Exception

            ' The user-guide failure reuses the "Running Help" context text, so both help entries
            ' look alike in the error log.
            AppErrors(ex.Message, ex.Source, "Running Help", Me.Name.ToString)

        Finally

            RestoreCursor()

        End Try

    End Sub

    ''BRING UP THE EULA
    Private Sub mnuHelp_EULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_EULA.Click

        ' The EULA must sit in the startup folder as well; if Process.Start fails, the empty Catch
        ' drops the error and Finally still calls RestoreCursor.
        WaitCursor()
        Try

            'BRING UP EULA
            System.Diagnostics.Process.Start(Application.StartupPath & "\Video Junky EULA.pdf")

        Catch ex As Exception

        Finally

            RestoreCursor()

        End Try

    End Sub

    ''' <summary>
    ''' Passes straight to MerlinProperties with no Try block, so any exception from it propagates
    ''' out of this handler.
    ''' </summary>
    Private Sub mnuAppAssistant_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppAssistant_Options.Click

        WaitCursor()

        MerlinProperties()

    End Sub

    Private Sub mnuAppAssistant_Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppAssistant_Hide.Click

        WaitCursor()

        ' The menu caption doubles as the toggle state: "Hide" means the character is currently
        ' showing. Clicking once sets the caption to "Unhide", checks the item and hides the
        ' character; clicking again reverses this. Any caption other than exactly "Hide" takes the
        ' show branch.
        If mnuAppAssistant_Hide.Text = "Hide" Then

            mnuAppAssistant_Hide.Text = "Unhide"
            mnuAppAssistant_Hide.Checked = True
            With agentCharacter
                ' StopAll is called before Hide, so the character is stopped first and then
                ' hidden.
                .StopAll()
                .Hide()
            End With

        Else

            mnuAppAssistant_Hide.Text = "Hide"
            mnuAppAssistant_Hide.Checked = False
            With agentCharacter
                .Show()
                ' Each unhide also makes the character speak a greeting right after it is shown.
                .Speak("Hello")
            End With

        End If

    End Sub


#End Region

#Region "HELP"

    ''SHOW ABOUT BOX
    Private Sub mnuHelp_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_About.Click

        WaitCursor()
        Try

            ' The About box is modal, so Finally restores the cursor only after it closes.
            Dim AboutForm As New frmAbout
            AboutForm.ShowDialog()

        Catch ex As Exception
        Finally

            RestoreCursor()

        End Try

    End Sub

    ''ENTER PRODUCT KEY
    Private Sub mnuHelp_EnterProductKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_EnterProductKey.Click

        WaitCursor()
        Try

            Dim EnterKeyForm As New frmProductValidity_EnterKey
            With EnterKeyForm
                ' The product key form opens as a non-modal child of MainForm, unlike the About
                ' box, and a failure is dropped.
                .MdiParent = MainForm
                .Show()
            End With

        Catch ex As Exception
        Finally
            RestoreCursor()
        End Try

    End Sub

#End Region
End Class
