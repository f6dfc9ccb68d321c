' Declares a Windows Forms form and the references to its visual parts: classic
' System.Windows.Forms menu items, a context menu and status bar panels, plus NETXP command bars,
' docks, button, label and separator items, image stores, a picture box and a progress panel,
' along with a Timer and an ImageList. Nearly all of these are declared WithEvents, so any method
' of the class can bind to their events through a Handles clause. Because the class is Partial,
' its members merge with any other declaration of frmMain in the same assembly. A few private
' fields hold references to secondary forms, and a Friend flag exposes one Boolean to the rest of
' the assembly.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The mnuDock items use the classic System.Windows.Forms.MenuItem type, not a NETXP item. That
    ''' makes them suitable for a classic Menu such as the ContextMenu declared further down, and
    ''' their Click events come from that type.
    ''' </summary>
    Friend WithEvents mnuDockLeft As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDockright As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDockBottom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDockTop As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Every NETXP item field here is WithEvents. Assigning a new instance, or Nothing, to one of
    ''' these fields detaches any Handles-bound procedures from the old object and attaches them to
    ''' the new one, so items can be swapped at run time without AddHandler or RemoveHandler calls.
    ''' </summary>
    Friend WithEvents cmdbarNewCust As NETXP.Controls.Bars.CommandBarButtonItem
    ''' <summary>
    ''' MenuItem5, MenuItem6 and MenuItem8 keep generic names but are ordinary classic menu items of
    ''' the same type as the mnuDock ones. They take part in Handles clauses the same way.
    ''' </summary>
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Being Friend, this field and the others like it can be read or replaced by any code in the
    ''' same assembly, not only by frmMain.
    ''' </summary>
    Friend WithEvents cmdbarManager As NETXP.Controls.Bars.CommandBarManager
    Friend WithEvents mnuAddRemoveItems As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' sbpDateTime, sbpSystemUser and sbpAppUser are StatusBarPanel objects. A panel shows only
    ''' once it is in a StatusBar's Panels collection, and code changes what it displays by setting
    ''' its Text property.
    ''' </summary>
    Friend WithEvents sbpDateTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents tblTransaction As NETXP.Controls.Bars.CommandBar
    Friend WithEvents mnuCustomers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents commandBarDockBottom As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents mnuAddCustomer As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuEditCustomer As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Seperator3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the thread running the form's message loop, so a
    ''' Tick handler can touch controls directly. It fires only while Enabled is True, and its
    ''' Interval, in milliseconds, must be at least 1.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnuTransactions As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Seperator2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuReturns As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents commandBarDockRight As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents mnuTrans_ExtendRental As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_NewRental As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Seperator1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuTrans_UnReturnItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents commandBarDockLeft As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents mnuFile_Search As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuExportData As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents sbpSystemUser As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuNew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents sbpAppUser As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuImportData As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuHelp As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuHelp_UserGuide As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuHelp_Help As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuSwitchUser As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuHelp_About As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarNewReservation As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuExitApp As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuView As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuReports As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuDatabase As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuFile As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuFileMenu As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdbarDockTop As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents mnuView_SideBar As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuView_StatusBar As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarSideBar As NETXP.Controls.Bars.CommandBar
    Friend WithEvents mnuSMSNotifications As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_EMailNotifications As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuSMSNotify_OverdueRentals As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents TopcmdHelp As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuHelp_Sep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuHelp_EnterProductKey As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_ReceiveSMSs As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents TopcmdSep9 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents TopcmdReceiveSMSs As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents TopcomSept6 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents TopcomSept5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents TopcomSept3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuEMailNotify_OverdueRentals As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents TopcomSept2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents TopcmdSendSMS As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_Sep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuToolslbl_SMSMessaging As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuTools_AddRemoveSMSTemplates As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_SendSMSs As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgNoUserPhoto As NETXP.Components.ImageStore
    Friend WithEvents mnuCust_Register_Fingerprints As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnulblFingerprints As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents cmdPlayTrailers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_AutoMapTrailersnCovers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_Transfers_ViewAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentalslbl_Transfers As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuRentals_ComingSoon_ViewEdit As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentalslbl_ComingSoon As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuRentals_ComingSoon_Add As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentalslbl_Trailers As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuRentals_MoveRentalsBetweenCategories As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_Sep_4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuRentals_ViewEditCategory As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_CreateCategory As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentalslbl_RentalCategories As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuRentals_Sep_3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuRentals_Sep_2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuRentals_Sep_1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuRentals_TransferToStock As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarNewSale As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_ViewEditReservation As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_NewReservation As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_lblReservations As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuCust_ViewEditWishlist As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuCust_AddWishlistItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnulblWishLists As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuTrans_VoidSale As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnulblProductSales As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnulblRentalTrans As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuTrans_Sep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuProd_ReceiveStock As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProd_Sep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdbarSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuProd_Sep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuProd_AddProdTypes As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProd_AdjustStockLevel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProd_Sep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuProd_ViewEditProducts As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProd_AddProducts As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProdlblProducts As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuProdlbl_Suppliers As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuSMSNotify_BookingCon As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProd_ViewEditSuppliers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuEMailNotify_BopokingCon As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuContractPlan_New As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProd_AddSuppliers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuProducts As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuCust_ContractPlans As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_PlayTrailers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_BulkReturns As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdBulkReturns As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_FastReturns As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdTools As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_PrintReceipts As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents pic_CurrentUser As NETXP.Controls.XPictureBox
    Friend WithEvents mnuCustSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnulblCustFines As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuCust_DeleteFines As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_SpecialsLabel As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuCust_Sep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuCust_Sep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuCust_CheckCustomersBirthday As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarNewRentalTrans As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdbarSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdbarNewReturn As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdbarSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSwitchUser As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdBackupDB As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuSMS_GeneralMsg As NETXP.Controls.Bars.CommandBarButtonItem
    ''' <summary>
    ''' Every image in an ImageList is drawn at the list's single ImageSize and ColorDepth. Pictures
    ''' of different sizes therefore come out at one size, and changing ImageSize after images are
    ''' added clears the list.
    ''' </summary>
    Friend WithEvents ImgList_FileMenu As System.Windows.Forms.ImageList
    Friend WithEvents mnuDB_CompactRepair As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_RentalPromotions As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_ViewEditRentalItems As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentals_NewRentalItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_CrossCatPromo As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRental_Items As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTrans_Notifications As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents mnuDB_Passwords As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuDB_Seperator3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    ''' <summary>
    ''' Progressbar is typed as a NETXP ProgressPanel from the Bars namespace, not as the classic
    ''' System.Windows.Forms.ProgressBar, so code that drives it uses that type's members.
    ''' </summary>
    Friend WithEvents Progressbar As NETXP.Controls.Bars.ProgressPanel
    Friend WithEvents mnuHelp_Assistant As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuAppAssistant_Options As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuAppAssistant_Hide As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRentalPromo_New As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuArrange_Tile As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuArrange_Cascade As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuWindow_Arrange As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuWindow As NETXP.Controls.Bars.CommandBarButtonItem
    ''' <summary>
    ''' ContextMainMenu_Toolbar is a classic ContextMenu whose MenuItems collection takes
    ''' System.Windows.Forms.MenuItem objects such as the mnuDock ones. It appears only when Show is
    ''' called, or when it is assigned to a control's ContextMenu property and the user right-clicks
    ''' that control.
    ''' </summary>
    Friend WithEvents ContextMainMenu_Toolbar As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNew_NewStore As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuDB_CheckDB As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuDB_Seperator2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents mnuRentalPromo_ViewEdit As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuDB_RestoreDB As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuDB_BackupNow As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuCust_ViewEditPayments As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuCust_NewContPayment As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuCrossCatPromo_ViewEdit As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuCrossCatPromo_New As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuFile_DataOptions As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents ImgNoCustPhoto As NETXP.Components.ImageStore
    ''' <summary>
    ''' mnuTrans_NewSale and cmdbarNewSale are separate WithEvents objects, as are pairs such as
    ''' mnuAddCustomer and cmdbarNewCust. One procedure can answer both members of a pair by listing
    ''' both events in a single Handles clause.
    ''' </summary>
    Friend WithEvents mnuTrans_NewSale As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuTools_Options As NETXP.Controls.Bars.CommandBarButtonItem
    ''' <summary>
    ''' This is the last WithEvents field. Any control or component added to the form needs a
    ''' WithEvents declaration like these before a Handles clause can name it.
    ''' </summary>
    Friend WithEvents mnuContractPlan_Edit As NETXP.Controls.Bars.CommandBarButtonItem

    ''' <summary>
    ''' components is an IContainer. Components added to it are disposed when the container is
    ''' disposed, and the field stays Nothing until something assigns it, so code that disposes it
    ''' must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

#Region " Code Added manually "

    ''' <summary>
    ''' These five fields each hold at most one instance of a secondary form and start as Nothing.
    ''' Being Private, only frmMain code can reach them; not being WithEvents, any of their events
    ''' must be hooked with AddHandler. A form closed after a modeless Show call is disposed, so
    ''' code that reuses one of these references should check for Nothing or IsDisposed before
    ''' showing it again.
    ''' </summary>
    Private Options As frmOptions
    Private SearchCust As frmFindCustomer
    Private NewRentalItem As frmRentals_Add_Item
    Private FindRentalItem As frmRentals_FindItem
    Private BackupDB As frmDB_Backup


    ''' <summary>
    ''' IdentifyCustDialogisOpen starts as False, like every Boolean field. Because it is Friend,
    ''' any code in the assembly can read or set it, and it keeps the last value written until some
    ''' code changes it.
    ''' </summary>
    Friend IdentifyCustDialogisOpen As Boolean

#End Region


End Class
