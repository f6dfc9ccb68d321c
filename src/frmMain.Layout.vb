#Region " Imports "

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Windows.Forms


Imports NETXP.Library
Imports NETXP.Controls
Imports NETXP.Controls.Docking
Imports NETXP.Controls.Bars
Imports NETXP.Components


#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Component Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.cmdbarManager = New NETXP.Controls.Bars.CommandBarManager()
        Me.commandBarDockBottom = New NETXP.Controls.Bars.CommandBarDock()
        Me.commandBarDockLeft = New NETXP.Controls.Bars.CommandBarDock()
        Me.commandBarDockRight = New NETXP.Controls.Bars.CommandBarDock()
        Me.cmdbarDockTop = New NETXP.Controls.Bars.CommandBarDock()
        Me.tblTransaction = New NETXP.Controls.Bars.CommandBar()
        Me.cmdLockVJ = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSwitchUser = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcomSept2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdTools = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcomSept3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdNewRentalItem = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcomSept4 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdBulkReturns = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcomSept5 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdBackupDB = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcomSept6 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdPlayTrailers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcomSep7 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdReportManager = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcmdSep7 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdWinCalc = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcmdSep8 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.TopcmdSendSMS = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdExporttoExcel = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcmdReceiveSMSs = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.TopcmdSep9 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuFileMenu = New NETXP.Controls.Bars.CommandBar()
        Me.mnuFile = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuNew = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuNew_NewStore = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuFile_Search = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Seperator1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuFile_SecurityOptions = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuFile_LockVJ = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuSwitchUser = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Seperator2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuFile_DataOptions = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuImportData = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuExportData = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Seperator3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuExitApp = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuView = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuView_TopToolBar = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuView_SideBar = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuView_StatusBar = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuView_ShowLoggedOnUser = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCustomers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_CustInfo = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuAddCustomer = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuEditCustomer = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_CheckCustomersBirthday = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCustSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuCust_AdjustBalance = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_Sep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuCust_AddRemoveTypes = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnulblWishLists = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuCust_AddWishlistItem = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_ViewEditWishlist = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_Contracts = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuCust_NewContPayment = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_ViewEditPayments = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_Sep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuCust_ContractPlans = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuContractPlan_New = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuContractPlan_Edit = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnulblCustFines = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuCust_PayFines = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCust_DeleteFines = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnulblFingerprints = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuCust_Register_Fingerprints = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRental_Items = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_NewRentalItem = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_ViewEditRentalItems = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_Sep_1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuRentals_TagLookup = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_ChangeRefNo = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_Sep_2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuRentals_RentalType = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_Sep_3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuRentals_ManageGenres = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentalslbl_RentalCategories = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuRentals_CreateCategory = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_ViewEditCategory = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_Sep_4 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuRentals_MoveRentalsBetweenCategories = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentalslbl_Transfers = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuRentals_TransferToStock = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_Transfers_ViewAll = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentalslbl_ComingSoon = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuRentals_ComingSoon_Add = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_ComingSoon_ViewEdit = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentalslbl_Trailers = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuRentals_PlayTrailers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentals_AutoMapTrailersnCovers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProducts = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProdlbl_Suppliers = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuProd_AddSuppliers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProd_ViewEditSuppliers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProdlblProducts = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuProd_AddProdTypes = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProd_Sep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuProd_AddProducts = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProd_ViewEditProducts = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProd_Sep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuProd_AdjustStockLevel = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuProd_Sep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuProd_ReceiveStock = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTransactions = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnulblRentalTrans = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuRentals = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_NewRental = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_VoidRentalTrans = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_SwopRentedItem = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_ExtendRental = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuReturns = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_FastReturns = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_BulkReturns = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_NewCustReturn = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_UnReturnItem = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_Sep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuTrans_PrintReceipts = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_lblReservations = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuTrans_NewReservation = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_ViewEditReservation = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnulblProductSales = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuTrans_NewSale = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_VoidSale = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_Notifications = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuSMSNotifications = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuSMS_GeneralMsg = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuSMSNotify_OverdueRentals = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuSMSNotify_BookingCon = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTrans_EMailNotifications = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuEMailNotify_OverdueRentals = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuEMailNotify_BopokingCon = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_Options = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_Sep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuTools_LabelMaker = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_SpecialsLabel = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuTools_RentalPromotions = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentalPromo_New = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuRentalPromo_ViewEdit = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_CrossCatPromo = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCrossCatPromo_New = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCrossCatPromo_ViewEdit = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_CrossCatPromo_HalfPrice = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCrossCatPromo_HalpPrice_New = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCrossCatPromo_HalpPrice_Edit = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_CustTypeDiscounts = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCustTypeDisc_New = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuCustTypeDisc_Edit = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_Users = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuTools_CreateUser = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_ViewEditUsers = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuToolslbl_SMSMessaging = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.mnuTools_SendSMSs = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_ReceiveSMSs = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_Sep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuTools_AddRemoveSMSTemplates = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuTools_Sep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuTools_ErrorViewer = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuDatabase = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuDB_BackupNow = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuDB_RestoreDB = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuDB_Seperator2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuDB_CheckDB = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuDB_CompactRepair = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuDB_Seperator3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuDB_Passwords = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuReports = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuReportManager = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuWindow = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuWindow_Arrange = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuArrange_Cascade = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuArrange_Tile = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp_Help = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp_UserGuide = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp_EULA = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp_Sep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuHelp_About = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp_Sep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuHelp_EnterProductKey = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuHelp_Sep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.mnuHelp_Assistant = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuAppAssistant_Hide = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.mnuAppAssistant_Options = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.ContextMainMenu_Toolbar = New System.Windows.Forms.ContextMenu()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnuDockLeft = New System.Windows.Forms.MenuItem()
        Me.mnuDockright = New System.Windows.Forms.MenuItem()
        Me.mnuDockBottom = New System.Windows.Forms.MenuItem()
        Me.mnuDockTop = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mnuAddRemoveItems = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.statusbar = New NETXP.Controls.Bars.StatusBar()
        Me.sbpDateTime = New System.Windows.Forms.StatusBarPanel()
        Me.sbpSystemUser = New System.Windows.Forms.StatusBarPanel()
        Me.Progressbar = New NETXP.Controls.Bars.ProgressPanel()
        Me.sbpAppUser = New System.Windows.Forms.StatusBarPanel()
        Me.cmdbarSideBar = New NETXP.Controls.Bars.CommandBar()
        Me.cmdbarNewCust = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdbarSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdbarNewReservation = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdbarSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdbarNewRentalTrans = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdbarSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdbarNewReturn = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdbarSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdbarSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdbarNewSale = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlSysUser = New System.Windows.Forms.Panel()
        Me.pic_CurrentUser = New NETXP.Controls.XPictureBox()
        Me.ImgList_FileMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuLogOut = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.dockingManagerExtender1 = New NETXP.Controls.Docking.DockingManagerExtender(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgNoCustPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.ImgNoUserPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.TopcmdHelp = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdbarDockTop.SuspendLayout()
        CType(Me.tblTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuFileMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpSystemUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Progressbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpAppUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdbarSideBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSysUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdbarManager
        '
        Me.cmdbarManager.BottomDock = Me.commandBarDockBottom
        Me.cmdbarManager.Form = Me
        Me.cmdbarManager.LeftDock = Me.commandBarDockLeft
        Me.cmdbarManager.RightDock = Me.commandBarDockRight
        Me.cmdbarManager.TopDock = Me.cmdbarDockTop
        '
        'commandBarDockBottom
        '
        Me.commandBarDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dockingManagerExtender1.SetFullTitle(Me.commandBarDockBottom, "commandBarDockBottom")
        Me.commandBarDockBottom.Location = New System.Drawing.Point(0, 494)
        Me.commandBarDockBottom.Manager = Me.cmdbarManager
        Me.commandBarDockBottom.Name = "commandBarDockBottom"
        Me.commandBarDockBottom.Size = New System.Drawing.Size(768, 0)
        Me.commandBarDockBottom.TabIndex = 4
        Me.commandBarDockBottom.Text = "CommandBarDock"
        Me.dockingManagerExtender1.SetTitle(Me.commandBarDockBottom, "commandBarDockBottom")
        '
        'commandBarDockLeft
        '
        Me.commandBarDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.dockingManagerExtender1.SetFullTitle(Me.commandBarDockLeft, "commandBarDockLeft")
        Me.commandBarDockLeft.Location = New System.Drawing.Point(0, 82)
        Me.commandBarDockLeft.Manager = Me.cmdbarManager
        Me.commandBarDockLeft.Name = "commandBarDockLeft"
        Me.commandBarDockLeft.Size = New System.Drawing.Size(0, 412)
        Me.commandBarDockLeft.TabIndex = 1
        Me.commandBarDockLeft.Text = "CommandBarDock"
        Me.dockingManagerExtender1.SetTitle(Me.commandBarDockLeft, "commandBarDockLeft")
        '
        'commandBarDockRight
        '
        Me.commandBarDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.dockingManagerExtender1.SetFullTitle(Me.commandBarDockRight, "commandBarDockRight")
        Me.commandBarDockRight.Location = New System.Drawing.Point(768, 82)
        Me.commandBarDockRight.Manager = Me.cmdbarManager
        Me.commandBarDockRight.Name = "commandBarDockRight"
        Me.commandBarDockRight.Size = New System.Drawing.Size(0, 412)
        Me.commandBarDockRight.TabIndex = 2
        Me.commandBarDockRight.Text = "CommandBarDock"
        Me.dockingManagerExtender1.SetTitle(Me.commandBarDockRight, "commandBarDockRight")
        '
        'cmdbarDockTop
        '
        Me.cmdbarDockTop.Controls.Add(Me.mnuFileMenu)
        Me.cmdbarDockTop.Controls.Add(Me.tblTransaction)
        Me.cmdbarDockTop.Enabled = False
        Me.dockingManagerExtender1.SetFullTitle(Me.cmdbarDockTop, "cmdbarDockTop")
        Me.cmdbarDockTop.Location = New System.Drawing.Point(0, 0)
        Me.cmdbarDockTop.Manager = Me.cmdbarManager
        Me.cmdbarDockTop.Name = "cmdbarDockTop"
        Me.cmdbarDockTop.Size = New System.Drawing.Size(768, 82)
        Me.cmdbarDockTop.TabIndex = 3
        Me.cmdbarDockTop.Text = "CommandBarDock"
        Me.dockingManagerExtender1.SetTitle(Me.cmdbarDockTop, "cmdbarDockTop")
        '
        'tblTransaction
        '
        Me.tblTransaction.BackColor = System.Drawing.Color.Transparent
        Me.tblTransaction.CustomizeText = "&Customize Toolbar..."
        Me.tblTransaction.Enabled = False
        Me.tblTransaction.FullRow = True
        Me.tblTransaction.ID = 984
        Me.tblTransaction.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdLockVJ, Me.cmdSwitchUser, Me.TopcomSept2, Me.cmdTools, Me.TopcomSept3, Me.cmdNewRentalItem, Me.TopcomSept4, Me.cmdBulkReturns, Me.TopcomSept5, Me.cmdBackupDB, Me.TopcomSept6, Me.cmdPlayTrailers, Me.TopcomSep7, Me.cmdReportManager, Me.TopcmdSep7, Me.cmdWinCalc, Me.TopcmdSep8, Me.TopcmdSendSMS, Me.cmdExporttoExcel, Me.TopcmdReceiveSMSs, Me.TopcmdSep9, Me.TopcmdHelp})
        Me.tblTransaction.Location = New System.Drawing.Point(0, 24)
        Me.tblTransaction.Margins.Bottom = 1
        Me.tblTransaction.Margins.Left = 1
        Me.tblTransaction.Margins.Right = 1
        Me.tblTransaction.Margins.Top = 1
        Me.tblTransaction.MdiContainer = Me
        Me.tblTransaction.Name = "tblTransaction"
        Me.tblTransaction.RowNumber = 2
        Me.tblTransaction.ShowGripper = False
        Me.tblTransaction.Size = New System.Drawing.Size(768, 58)
        Me.tblTransaction.TabIndex = 1
        Me.tblTransaction.TabStop = False
        Me.tblTransaction.Text = "Transaction Toolbar"
        '
        'cmdLockVJ
        '
        Me.cmdLockVJ.Image = CType(resources.GetObject("cmdLockVJ.Image"), System.Drawing.Image)
        Me.cmdLockVJ.PadHorizontal = 10
        Me.cmdLockVJ.Text = "Lock Video Junky"
        '
        'cmdSwitchUser
        '
        Me.cmdSwitchUser.Image = CType(resources.GetObject("cmdSwitchUser.Image"), System.Drawing.Image)
        Me.cmdSwitchUser.PadHorizontal = 10
        Me.cmdSwitchUser.Text = "Switch User"
        '
        'cmdTools
        '
        Me.cmdTools.Image = CType(resources.GetObject("cmdTools.Image"), System.Drawing.Image)
        Me.cmdTools.PadHorizontal = 10
        Me.cmdTools.Text = "Options"
        '
        'cmdNewRentalItem
        '
        Me.cmdNewRentalItem.Image = CType(resources.GetObject("cmdNewRentalItem.Image"), System.Drawing.Image)
        Me.cmdNewRentalItem.PadHorizontal = 10
        Me.cmdNewRentalItem.Text = "New Rental Item"
        '
        'TopcomSept4
        '
        Me.TopcomSept4.Visible = False
        '
        'cmdBulkReturns
        '
        Me.cmdBulkReturns.Image = CType(resources.GetObject("cmdBulkReturns.Image"), System.Drawing.Image)
        Me.cmdBulkReturns.PadHorizontal = 10
        Me.cmdBulkReturns.Text = "Bulk Returns"
        '
        'cmdBackupDB
        '
        Me.cmdBackupDB.Image = CType(resources.GetObject("cmdBackupDB.Image"), System.Drawing.Image)
        Me.cmdBackupDB.PadHorizontal = 10
        Me.cmdBackupDB.Text = "Backup Database"
        '
        'cmdPlayTrailers
        '
        Me.cmdPlayTrailers.Image = CType(resources.GetObject("cmdPlayTrailers.Image"), System.Drawing.Image)
        Me.cmdPlayTrailers.PadHorizontal = 10
        Me.cmdPlayTrailers.Text = "Play Trailers"
        '
        'cmdReportManager
        '
        Me.cmdReportManager.Image = CType(resources.GetObject("cmdReportManager.Image"), System.Drawing.Image)
        Me.cmdReportManager.PadHorizontal = 10
        Me.cmdReportManager.Text = "Report Manager"
        '
        'cmdWinCalc
        '
        Me.cmdWinCalc.Image = CType(resources.GetObject("cmdWinCalc.Image"), System.Drawing.Image)
        Me.cmdWinCalc.PadHorizontal = 10
        Me.cmdWinCalc.Text = "Windows Calculator"
        '
        'TopcmdSendSMS
        '
        Me.TopcmdSendSMS.Image = CType(resources.GetObject("TopcmdSendSMS.Image"), System.Drawing.Image)
        Me.TopcmdSendSMS.PadHorizontal = 10
        Me.TopcmdSendSMS.Text = "Send SMSs"
        '
        'cmdExporttoExcel
        '
        Me.cmdExporttoExcel.Enabled = False
        Me.cmdExporttoExcel.HotImage = CType(resources.GetObject("cmdExporttoExcel.HotImage"), System.Drawing.Image)
        Me.cmdExporttoExcel.Image = CType(resources.GetObject("cmdExporttoExcel.Image"), System.Drawing.Image)
        Me.cmdExporttoExcel.PadHorizontal = 10
        Me.cmdExporttoExcel.Text = "Export to Excel"
        Me.cmdExporttoExcel.Visible = False
        '
        'TopcmdReceiveSMSs
        '
        Me.TopcmdReceiveSMSs.Image = CType(resources.GetObject("TopcmdReceiveSMSs.Image"), System.Drawing.Image)
        Me.TopcmdReceiveSMSs.PadHorizontal = 10
        Me.TopcmdReceiveSMSs.Text = "Incoming SMSs"
        '
        'mnuFileMenu
        '
        Me.mnuFileMenu.AllowClose = False
        Me.mnuFileMenu.BackColor = System.Drawing.Color.Transparent
        Me.mnuFileMenu.CustomizeText = "&Customize Toolbar..."
        Me.mnuFileMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuFileMenu.Enabled = False
        Me.mnuFileMenu.FullRow = True
        Me.mnuFileMenu.ID = 687
        Me.mnuFileMenu.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuFile, Me.mnuView, Me.mnuCustomers, Me.mnuRental_Items, Me.mnuProducts, Me.mnuTransactions, Me.mnuTools, Me.mnuDatabase, Me.mnuReports, Me.mnuWindow, Me.mnuHelp})
        Me.mnuFileMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuFileMenu.Margins.Bottom = 1
        Me.mnuFileMenu.Margins.Left = 1
        Me.mnuFileMenu.Margins.Right = 1
        Me.mnuFileMenu.Margins.Top = 1
        Me.mnuFileMenu.MenuEnabled = False
        Me.mnuFileMenu.Name = "mnuFileMenu"
        Me.mnuFileMenu.Size = New System.Drawing.Size(768, 24)
        Me.mnuFileMenu.Style = NETXP.Controls.Bars.CommandBarStyle.Menu
        Me.mnuFileMenu.TabIndex = 0
        Me.mnuFileMenu.TabStop = False
        Me.mnuFileMenu.Text = "Main Menu"
        '
        'mnuFile
        '
        Me.mnuFile.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuNew, Me.mnuFile_Search, Me.Seperator1, Me.mnuFile_SecurityOptions, Me.mnuFile_LockVJ, Me.mnuSwitchUser, Me.Seperator2, Me.mnuFile_DataOptions, Me.mnuImportData, Me.mnuExportData, Me.Seperator3, Me.mnuExitApp})
        Me.mnuFile.ShowText = True
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuNew_NewStore})
        Me.mnuNew.Text = "New"
        Me.mnuNew.Visible = False
        '
        'mnuNew_NewStore
        '
        Me.mnuNew_NewStore.ShowText = True
        Me.mnuNew_NewStore.Text = "Video Store"
        '
        'mnuFile_Search
        '
        Me.mnuFile_Search.Infrequent = True
        Me.mnuFile_Search.ShowText = True
        Me.mnuFile_Search.Text = "Search"
        Me.mnuFile_Search.Visible = False
        '
        'Seperator1
        '
        Me.Seperator1.Visible = False
        '
        'mnuFile_SecurityOptions
        '
        Me.mnuFile_SecurityOptions.Text = "Security Options"
        '
        'mnuFile_LockVJ
        '
        Me.mnuFile_LockVJ.Image = CType(resources.GetObject("mnuFile_LockVJ.Image"), System.Drawing.Image)
        Me.mnuFile_LockVJ.ShowText = True
        Me.mnuFile_LockVJ.Text = "&Lock Video Junky"
        '
        'mnuSwitchUser
        '
        Me.mnuSwitchUser.Image = CType(resources.GetObject("mnuSwitchUser.Image"), System.Drawing.Image)
        Me.mnuSwitchUser.ShowText = True
        Me.mnuSwitchUser.Text = "&Switch User"
        '
        'mnuFile_DataOptions
        '
        Me.mnuFile_DataOptions.Text = "Data Options"
        '
        'mnuImportData
        '
        Me.mnuImportData.Image = CType(resources.GetObject("mnuImportData.Image"), System.Drawing.Image)
        Me.mnuImportData.ShowText = True
        Me.mnuImportData.Text = "&Import Data"
        '
        'mnuExportData
        '
        Me.mnuExportData.Enabled = False
        Me.mnuExportData.Image = CType(resources.GetObject("mnuExportData.Image"), System.Drawing.Image)
        Me.mnuExportData.Text = "Export Data"
        Me.mnuExportData.Visible = False
        '
        'mnuExitApp
        '
        Me.mnuExitApp.Image = CType(resources.GetObject("mnuExitApp.Image"), System.Drawing.Image)
        Me.mnuExitApp.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.mnuExitApp.ShowText = True
        Me.mnuExitApp.Text = "E&xit"
        '
        'mnuView
        '
        Me.mnuView.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuView_TopToolBar, Me.mnuView_SideBar, Me.mnuView_StatusBar, Me.mnuView_ShowLoggedOnUser})
        Me.mnuView.ShowText = True
        Me.mnuView.Text = "View"
        '
        'mnuView_TopToolBar
        '
        Me.mnuView_TopToolBar.Checked = True
        Me.mnuView_TopToolBar.ShowText = True
        Me.mnuView_TopToolBar.Text = "Top Tool Bar"
        '
        'mnuView_SideBar
        '
        Me.mnuView_SideBar.Checked = True
        Me.mnuView_SideBar.ShowText = True
        Me.mnuView_SideBar.Text = "Side Bar"
        '
        'mnuView_StatusBar
        '
        Me.mnuView_StatusBar.Checked = True
        Me.mnuView_StatusBar.ShowText = True
        Me.mnuView_StatusBar.Text = "Status Bar"
        '
        'mnuView_ShowLoggedOnUser
        '
        Me.mnuView_ShowLoggedOnUser.Checked = True
        Me.mnuView_ShowLoggedOnUser.ShowText = True
        Me.mnuView_ShowLoggedOnUser.Text = "Show User Photo"
        '
        'mnuCustomers
        '
        Me.mnuCustomers.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuCust_CustInfo, Me.mnuAddCustomer, Me.mnuEditCustomer, Me.mnuCust_CheckCustomersBirthday, Me.mnuCustSep1, Me.mnuCust_AdjustBalance, Me.mnuCust_Sep2, Me.mnuCust_AddRemoveTypes, Me.mnulblWishLists, Me.mnuCust_AddWishlistItem, Me.mnuCust_ViewEditWishlist, Me.mnuCust_Contracts, Me.mnuCust_NewContPayment, Me.mnuCust_ViewEditPayments, Me.mnuCust_Sep3, Me.mnuCust_ContractPlans, Me.mnulblCustFines, Me.mnuCust_PayFines, Me.mnuCust_DeleteFines, Me.mnulblFingerprints, Me.mnuCust_Register_Fingerprints})
        Me.mnuCustomers.ShowText = True
        Me.mnuCustomers.Text = "Customers"
        '
        'mnuCust_CustInfo
        '
        Me.mnuCust_CustInfo.Text = "Customer Information"
        '
        'mnuAddCustomer
        '
        Me.mnuAddCustomer.Image = CType(resources.GetObject("mnuAddCustomer.Image"), System.Drawing.Image)
        Me.mnuAddCustomer.ShowText = True
        Me.mnuAddCustomer.Text = "New Customer"
        '
        'mnuEditCustomer
        '
        Me.mnuEditCustomer.ShowText = True
        Me.mnuEditCustomer.Text = "View/Edit Customer Info"
        '
        'mnuCust_CheckCustomersBirthday
        '
        Me.mnuCust_CheckCustomersBirthday.ShowText = True
        Me.mnuCust_CheckCustomersBirthday.Text = "Check Customers Birthday"
        '
        'mnuCust_AdjustBalance
        '
        Me.mnuCust_AdjustBalance.ShowText = True
        Me.mnuCust_AdjustBalance.Text = "Adjust Customers Balance"
        '
        'mnuCust_AddRemoveTypes
        '
        Me.mnuCust_AddRemoveTypes.Text = "Add/Remove Customer Types"
        '
        'mnulblWishLists
        '
        Me.mnulblWishLists.Text = "Wish lists"
        '
        'mnuCust_AddWishlistItem
        '
        Me.mnuCust_AddWishlistItem.ShowText = True
        Me.mnuCust_AddWishlistItem.Text = "Add Wish list Item"
        '
        'mnuCust_ViewEditWishlist
        '
        Me.mnuCust_ViewEditWishlist.Text = "View/Edit Customer Wish list"
        '
        'mnuCust_Contracts
        '
        Me.mnuCust_Contracts.Text = "Contracts"
        '
        'mnuCust_NewContPayment
        '
        Me.mnuCust_NewContPayment.Text = "New Contract Payment"
        '
        'mnuCust_ViewEditPayments
        '
        Me.mnuCust_ViewEditPayments.Enabled = False
        Me.mnuCust_ViewEditPayments.Text = "View/Edit Contract Payments"
        Me.mnuCust_ViewEditPayments.Visible = False
        '
        'mnuCust_ContractPlans
        '
        Me.mnuCust_ContractPlans.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuContractPlan_New, Me.mnuContractPlan_Edit})
        Me.mnuCust_ContractPlans.ShowText = True
        Me.mnuCust_ContractPlans.Text = "Contract Plans"
        '
        'mnuContractPlan_New
        '
        Me.mnuContractPlan_New.ShowText = True
        Me.mnuContractPlan_New.Text = "New Contract Plan"
        '
        'mnuContractPlan_Edit
        '
        Me.mnuContractPlan_Edit.Text = "View/Edit Contract Plans"
        '
        'mnulblCustFines
        '
        Me.mnulblCustFines.Text = "Fines"
        '
        'mnuCust_PayFines
        '
        Me.mnuCust_PayFines.ShowText = True
        Me.mnuCust_PayFines.Text = "Pay Fines (non-contract customers)"
        '
        'mnuCust_DeleteFines
        '
        Me.mnuCust_DeleteFines.ShowText = True
        Me.mnuCust_DeleteFines.Text = "Delete Fines"
        '
        'mnulblFingerprints
        '
        Me.mnulblFingerprints.Text = "Fingerprints"
        '
        'mnuCust_Register_Fingerprints
        '
        Me.mnuCust_Register_Fingerprints.ShowText = True
        Me.mnuCust_Register_Fingerprints.Text = "Register Fingerprints"
        '
        'mnuRental_Items
        '
        Me.mnuRental_Items.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuRentals_NewRentalItem, Me.mnuRentals_ViewEditRentalItems, Me.mnuRentals_Sep_1, Me.mnuRentals_TagLookup, Me.mnuRentals_ChangeRefNo, Me.mnuRentals_Sep_2, Me.mnuRentals_RentalType, Me.mnuRentals_Sep_3, Me.mnuRentals_ManageGenres, Me.mnuRentalslbl_RentalCategories, Me.mnuRentals_CreateCategory, Me.mnuRentals_ViewEditCategory, Me.mnuRentals_Sep_4, Me.mnuRentals_MoveRentalsBetweenCategories, Me.mnuRentalslbl_Transfers, Me.mnuRentals_TransferToStock, Me.mnuRentals_Transfers_ViewAll, Me.mnuRentalslbl_ComingSoon, Me.mnuRentals_ComingSoon_Add, Me.mnuRentals_ComingSoon_ViewEdit, Me.mnuRentalslbl_Trailers, Me.mnuRentals_PlayTrailers, Me.mnuRentals_AutoMapTrailersnCovers})
        Me.mnuRental_Items.ShowText = True
        Me.mnuRental_Items.Text = "Rental Items"
        '
        'mnuRentals_NewRentalItem
        '
        Me.mnuRentals_NewRentalItem.ShowText = True
        Me.mnuRentals_NewRentalItem.Text = "New Rental Item"
        '
        'mnuRentals_ViewEditRentalItems
        '
        Me.mnuRentals_ViewEditRentalItems.ShowText = True
        Me.mnuRentals_ViewEditRentalItems.Text = "View/Edit Rental Items"
        '
        'mnuRentals_TagLookup
        '
        Me.mnuRentals_TagLookup.ShowText = True
        Me.mnuRentals_TagLookup.Text = "Find Rental By Tag Number"
        '
        'mnuRentals_ChangeRefNo
        '
        Me.mnuRentals_ChangeRefNo.ShowText = True
        Me.mnuRentals_ChangeRefNo.Text = "Change Rental Tag Number"
        '
        'mnuRentals_RentalType
        '
        Me.mnuRentals_RentalType.ShowText = True
        Me.mnuRentals_RentalType.Text = "Add/Remove Rental Types"
        '
        'mnuRentals_ManageGenres
        '
        Me.mnuRentals_ManageGenres.ShowText = True
        Me.mnuRentals_ManageGenres.Text = "Add/Remove Genres"
        '
        'mnuRentalslbl_RentalCategories
        '
        Me.mnuRentalslbl_RentalCategories.Text = "Rental Categories"
        '
        'mnuRentals_CreateCategory
        '
        Me.mnuRentals_CreateCategory.ShowText = True
        Me.mnuRentals_CreateCategory.Text = "Create New Category"
        '
        'mnuRentals_ViewEditCategory
        '
        Me.mnuRentals_ViewEditCategory.ShowText = True
        Me.mnuRentals_ViewEditCategory.Text = "View / Edit Categories"
        '
        'mnuRentals_MoveRentalsBetweenCategories
        '
        Me.mnuRentals_MoveRentalsBetweenCategories.ShowText = True
        Me.mnuRentals_MoveRentalsBetweenCategories.Text = "Move Rentals Between Categories"
        '
        'mnuRentalslbl_Transfers
        '
        Me.mnuRentalslbl_Transfers.Text = "Transfers"
        '
        'mnuRentals_TransferToStock
        '
        Me.mnuRentals_TransferToStock.ShowText = True
        Me.mnuRentals_TransferToStock.Text = "Transfer Rentals to Stock"
        '
        'mnuRentals_Transfers_ViewAll
        '
        Me.mnuRentals_Transfers_ViewAll.ShowText = True
        Me.mnuRentals_Transfers_ViewAll.Text = "View Rentals Transferred"
        '
        'mnuRentalslbl_ComingSoon
        '
        Me.mnuRentalslbl_ComingSoon.Text = "Rentals Coming Soon"
        '
        'mnuRentals_ComingSoon_Add
        '
        Me.mnuRentals_ComingSoon_Add.ShowText = True
        Me.mnuRentals_ComingSoon_Add.Text = "Add Rental"
        '
        'mnuRentals_ComingSoon_ViewEdit
        '
        Me.mnuRentals_ComingSoon_ViewEdit.Text = "View/Edit Coming Soon List"
        '
        'mnuRentalslbl_Trailers
        '
        Me.mnuRentalslbl_Trailers.Text = "Trailers And Covers"
        '
        'mnuRentals_PlayTrailers
        '
        Me.mnuRentals_PlayTrailers.PadHorizontal = 10
        Me.mnuRentals_PlayTrailers.ShowText = True
        Me.mnuRentals_PlayTrailers.Text = "Play Trailers"
        '
        'mnuRentals_AutoMapTrailersnCovers
        '
        Me.mnuRentals_AutoMapTrailersnCovers.ShowText = True
        Me.mnuRentals_AutoMapTrailersnCovers.Text = "Auto-Map Trailers/Covers"
        '
        'mnuProducts
        '
        Me.mnuProducts.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuProdlbl_Suppliers, Me.mnuProd_AddSuppliers, Me.mnuProd_ViewEditSuppliers, Me.mnuProdlblProducts, Me.mnuProd_AddProdTypes, Me.mnuProd_Sep1, Me.mnuProd_AddProducts, Me.mnuProd_ViewEditProducts, Me.mnuProd_Sep2, Me.mnuProd_AdjustStockLevel, Me.mnuProd_Sep3, Me.mnuProd_ReceiveStock})
        Me.mnuProducts.ShowText = True
        Me.mnuProducts.Text = "Products"
        '
        'mnuProdlbl_Suppliers
        '
        Me.mnuProdlbl_Suppliers.Text = "Suppliers"
        '
        'mnuProd_AddSuppliers
        '
        Me.mnuProd_AddSuppliers.ShowText = True
        Me.mnuProd_AddSuppliers.Text = "Add Suppliers"
        '
        'mnuProd_ViewEditSuppliers
        '
        Me.mnuProd_ViewEditSuppliers.ShowText = True
        Me.mnuProd_ViewEditSuppliers.Text = "View/Edit Suppliers"
        '
        'mnuProdlblProducts
        '
        Me.mnuProdlblProducts.Text = "Products"
        '
        'mnuProd_AddProdTypes
        '
        Me.mnuProd_AddProdTypes.Text = "Add/Remove Product Types"
        '
        'mnuProd_AddProducts
        '
        Me.mnuProd_AddProducts.ShowText = True
        Me.mnuProd_AddProducts.Text = "Add Products"
        '
        'mnuProd_ViewEditProducts
        '
        Me.mnuProd_ViewEditProducts.ShowText = True
        Me.mnuProd_ViewEditProducts.Text = "View/Edit Products"
        '
        'mnuProd_AdjustStockLevel
        '
        Me.mnuProd_AdjustStockLevel.Text = "Adjust Stock Levels"
        '
        'mnuProd_ReceiveStock
        '
        Me.mnuProd_ReceiveStock.ShowText = True
        Me.mnuProd_ReceiveStock.Text = "Receive Stock"
        '
        'mnuTransactions
        '
        Me.mnuTransactions.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnulblRentalTrans, Me.mnuRentals, Me.mnuReturns, Me.mnuTrans_Sep1, Me.mnuTrans_PrintReceipts, Me.mnuTrans_lblReservations, Me.mnuTrans_NewReservation, Me.mnuTrans_ViewEditReservation, Me.mnulblProductSales, Me.mnuTrans_NewSale, Me.mnuTrans_VoidSale, Me.mnuTrans_Notifications, Me.mnuSMSNotifications, Me.mnuTrans_EMailNotifications})
        Me.mnuTransactions.ShowText = True
        Me.mnuTransactions.Text = "Transactions"
        '
        'mnulblRentalTrans
        '
        Me.mnulblRentalTrans.Text = "Rental Transactions"
        '
        'mnuRentals
        '
        Me.mnuRentals.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuTrans_NewRental, Me.mnuTrans_VoidRentalTrans, Me.mnuTrans_SwopRentedItem, Me.mnuTrans_ExtendRental})
        Me.mnuRentals.ShowText = True
        Me.mnuRentals.Text = "Rentals"
        '
        'mnuTrans_NewRental
        '
        Me.mnuTrans_NewRental.ShowText = True
        Me.mnuTrans_NewRental.Text = "New Rental"
        '
        'mnuTrans_VoidRentalTrans
        '
        Me.mnuTrans_VoidRentalTrans.ShowText = True
        Me.mnuTrans_VoidRentalTrans.Text = "Void Rental Transaction"
        '
        'mnuTrans_SwopRentedItem
        '
        Me.mnuTrans_SwopRentedItem.ShowText = True
        Me.mnuTrans_SwopRentedItem.Text = "Swop Rented Item"
        '
        'mnuTrans_ExtendRental
        '
        Me.mnuTrans_ExtendRental.Enabled = False
        Me.mnuTrans_ExtendRental.ShowText = True
        Me.mnuTrans_ExtendRental.Text = "Extend Rental"
        Me.mnuTrans_ExtendRental.Visible = False
        '
        'mnuReturns
        '
        Me.mnuReturns.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuTrans_FastReturns, Me.mnuTrans_BulkReturns, Me.mnuTrans_NewCustReturn, Me.mnuTrans_UnReturnItem})
        Me.mnuReturns.ShowText = True
        Me.mnuReturns.Text = "Returns"
        '
        'mnuTrans_FastReturns
        '
        Me.mnuTrans_FastReturns.ShowText = True
        Me.mnuTrans_FastReturns.Text = "Fast Returns"
        '
        'mnuTrans_BulkReturns
        '
        Me.mnuTrans_BulkReturns.ShowText = True
        Me.mnuTrans_BulkReturns.Text = "Bulk Returns"
        '
        'mnuTrans_NewCustReturn
        '
        Me.mnuTrans_NewCustReturn.Enabled = False
        Me.mnuTrans_NewCustReturn.ShowText = True
        Me.mnuTrans_NewCustReturn.Text = "Customer Returns"
        Me.mnuTrans_NewCustReturn.Visible = False
        '
        'mnuTrans_UnReturnItem
        '
        Me.mnuTrans_UnReturnItem.ShowText = True
        Me.mnuTrans_UnReturnItem.Text = "Un-Return Item"
        '
        'mnuTrans_PrintReceipts
        '
        Me.mnuTrans_PrintReceipts.ShowText = True
        Me.mnuTrans_PrintReceipts.Text = "Print Receipts"
        '
        'mnuTrans_lblReservations
        '
        Me.mnuTrans_lblReservations.Text = "Reservations"
        '
        'mnuTrans_NewReservation
        '
        Me.mnuTrans_NewReservation.ShowText = True
        Me.mnuTrans_NewReservation.Text = "New Reservation"
        '
        'mnuTrans_ViewEditReservation
        '
        Me.mnuTrans_ViewEditReservation.ShowText = True
        Me.mnuTrans_ViewEditReservation.Text = "View/Edit Reservations"
        '
        'mnulblProductSales
        '
        Me.mnulblProductSales.Text = "Product Sales"
        '
        'mnuTrans_NewSale
        '
        Me.mnuTrans_NewSale.Text = "New Sale"
        '
        'mnuTrans_VoidSale
        '
        Me.mnuTrans_VoidSale.ShowText = True
        Me.mnuTrans_VoidSale.Text = "Void Sale"
        '
        'mnuTrans_Notifications
        '
        Me.mnuTrans_Notifications.Text = "Notifications"
        Me.mnuTrans_Notifications.Visible = False
        '
        'mnuSMSNotifications
        '
        Me.mnuSMSNotifications.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuSMS_GeneralMsg, Me.mnuSMSNotify_OverdueRentals, Me.mnuSMSNotify_BookingCon})
        Me.mnuSMSNotifications.Text = "SMS Notifications"
        Me.mnuSMSNotifications.Visible = False
        '
        'mnuSMS_GeneralMsg
        '
        Me.mnuSMS_GeneralMsg.Enabled = False
        Me.mnuSMS_GeneralMsg.ShowText = True
        Me.mnuSMS_GeneralMsg.Text = "General Message"
        '
        'mnuSMSNotify_OverdueRentals
        '
        Me.mnuSMSNotify_OverdueRentals.Enabled = False
        Me.mnuSMSNotify_OverdueRentals.ShowText = True
        Me.mnuSMSNotify_OverdueRentals.Text = "Overdue Rentals"
        '
        'mnuSMSNotify_BookingCon
        '
        Me.mnuSMSNotify_BookingCon.Enabled = False
        Me.mnuSMSNotify_BookingCon.Text = "Booking Confirmation"
        '
        'mnuTrans_EMailNotifications
        '
        Me.mnuTrans_EMailNotifications.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuEMailNotify_OverdueRentals, Me.mnuEMailNotify_BopokingCon})
        Me.mnuTrans_EMailNotifications.Text = "E-Mail Notifications"
        Me.mnuTrans_EMailNotifications.Visible = False
        '
        'mnuEMailNotify_OverdueRentals
        '
        Me.mnuEMailNotify_OverdueRentals.Enabled = False
        Me.mnuEMailNotify_OverdueRentals.Text = "Overdue Rentals"
        '
        'mnuEMailNotify_BopokingCon
        '
        Me.mnuEMailNotify_BopokingCon.Enabled = False
        Me.mnuEMailNotify_BopokingCon.Text = "Booking Confirmation"
        '
        'mnuTools
        '
        Me.mnuTools.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuTools_Options, Me.mnuTools_Sep1, Me.mnuTools_LabelMaker, Me.mnuTools_SpecialsLabel, Me.mnuTools_RentalPromotions, Me.mnuTools_CrossCatPromo, Me.mnuTools_CrossCatPromo_HalfPrice, Me.mnuTools_CustTypeDiscounts, Me.mnuTools_Users, Me.mnuTools_CreateUser, Me.mnuTools_ViewEditUsers, Me.mnuToolslbl_SMSMessaging, Me.mnuTools_SendSMSs, Me.mnuTools_ReceiveSMSs, Me.mnuTools_Sep2, Me.mnuTools_AddRemoveSMSTemplates, Me.mnuTools_Sep3, Me.mnuTools_ErrorViewer})
        Me.mnuTools.ShowText = True
        Me.mnuTools.Text = "Tools"
        '
        'mnuTools_Options
        '
        Me.mnuTools_Options.ShowText = True
        Me.mnuTools_Options.Text = "Options"
        '
        'mnuTools_LabelMaker
        '
        Me.mnuTools_LabelMaker.ShowText = True
        Me.mnuTools_LabelMaker.Text = "Barcode Label Printer"
        '
        'mnuTools_SpecialsLabel
        '
        Me.mnuTools_SpecialsLabel.Text = "Promotions"
        '
        'mnuTools_RentalPromotions
        '
        Me.mnuTools_RentalPromotions.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuRentalPromo_New, Me.mnuRentalPromo_ViewEdit})
        Me.mnuTools_RentalPromotions.ShowText = True
        Me.mnuTools_RentalPromotions.Text = "Rental Promotions"
        '
        'mnuRentalPromo_New
        '
        Me.mnuRentalPromo_New.Text = "New"
        '
        'mnuRentalPromo_ViewEdit
        '
        Me.mnuRentalPromo_ViewEdit.ShowText = True
        Me.mnuRentalPromo_ViewEdit.Text = "View/Edit"
        '
        'mnuTools_CrossCatPromo
        '
        Me.mnuTools_CrossCatPromo.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuCrossCatPromo_New, Me.mnuCrossCatPromo_ViewEdit})
        Me.mnuTools_CrossCatPromo.ShowText = True
        Me.mnuTools_CrossCatPromo.Text = "Cross Category Promotions (1 free)"
        '
        'mnuCrossCatPromo_New
        '
        Me.mnuCrossCatPromo_New.ShowText = True
        Me.mnuCrossCatPromo_New.Text = "New"
        '
        'mnuCrossCatPromo_ViewEdit
        '
        Me.mnuCrossCatPromo_ViewEdit.ShowText = True
        Me.mnuCrossCatPromo_ViewEdit.Text = "View/Edit"
        '
        'mnuTools_CrossCatPromo_HalfPrice
        '
        Me.mnuTools_CrossCatPromo_HalfPrice.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuCrossCatPromo_HalpPrice_New, Me.mnuCrossCatPromo_HalpPrice_Edit})
        Me.mnuTools_CrossCatPromo_HalfPrice.ShowText = True
        Me.mnuTools_CrossCatPromo_HalfPrice.Text = "Cross Category Promotions (1 Half Price)"
        '
        'mnuCrossCatPromo_HalpPrice_New
        '
        Me.mnuCrossCatPromo_HalpPrice_New.ShowText = True
        Me.mnuCrossCatPromo_HalpPrice_New.Text = "New"
        '
        'mnuCrossCatPromo_HalpPrice_Edit
        '
        Me.mnuCrossCatPromo_HalpPrice_Edit.ShowText = True
        Me.mnuCrossCatPromo_HalpPrice_Edit.Text = "Edit/View"
        '
        'mnuTools_CustTypeDiscounts
        '
        Me.mnuTools_CustTypeDiscounts.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuCustTypeDisc_New, Me.mnuCustTypeDisc_Edit})
        Me.mnuTools_CustTypeDiscounts.ShowText = True
        Me.mnuTools_CustTypeDiscounts.Text = "Customer Type Discounts"
        '
        'mnuCustTypeDisc_New
        '
        Me.mnuCustTypeDisc_New.Text = "New"
        '
        'mnuCustTypeDisc_Edit
        '
        Me.mnuCustTypeDisc_Edit.Text = "Edit/View"
        '
        'mnuTools_Users
        '
        Me.mnuTools_Users.Text = "System Security"
        '
        'mnuTools_CreateUser
        '
        Me.mnuTools_CreateUser.ShowText = True
        Me.mnuTools_CreateUser.Text = "Create User"
        '
        'mnuTools_ViewEditUsers
        '
        Me.mnuTools_ViewEditUsers.ShowText = True
        Me.mnuTools_ViewEditUsers.Text = "View/Edit User Details"
        '
        'mnuToolslbl_SMSMessaging
        '
        Me.mnuToolslbl_SMSMessaging.Text = "SMS Messaging"
        '
        'mnuTools_SendSMSs
        '
        Me.mnuTools_SendSMSs.ShowText = True
        Me.mnuTools_SendSMSs.Text = "Send SMSs"
        '
        'mnuTools_ReceiveSMSs
        '
        Me.mnuTools_ReceiveSMSs.ShowText = True
        Me.mnuTools_ReceiveSMSs.Text = "Incoming SMSs"
        '
        'mnuTools_AddRemoveSMSTemplates
        '
        Me.mnuTools_AddRemoveSMSTemplates.ShowText = True
        Me.mnuTools_AddRemoveSMSTemplates.Text = "Add/Remove SMS Templates"
        '
        'mnuTools_ErrorViewer
        '
        Me.mnuTools_ErrorViewer.ShowText = True
        Me.mnuTools_ErrorViewer.Text = "VJ Error Viewer"
        '
        'mnuDatabase
        '
        Me.mnuDatabase.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuDB_BackupNow, Me.mnuDB_RestoreDB, Me.mnuDB_Seperator2, Me.mnuDB_CheckDB, Me.mnuDB_CompactRepair, Me.mnuDB_Seperator3, Me.mnuDB_Passwords})
        Me.mnuDatabase.ShowText = True
        Me.mnuDatabase.Text = "Database"
        '
        'mnuDB_BackupNow
        '
        Me.mnuDB_BackupNow.Text = "Backup Database"
        '
        'mnuDB_RestoreDB
        '
        Me.mnuDB_RestoreDB.Text = "Restore Database"
        '
        'mnuDB_CheckDB
        '
        Me.mnuDB_CheckDB.Text = "Run Database Checks"
        Me.mnuDB_CheckDB.Visible = False
        '
        'mnuDB_CompactRepair
        '
        Me.mnuDB_CompactRepair.ShowText = True
        Me.mnuDB_CompactRepair.Text = "Compact And Repair Database"
        '
        'mnuDB_Passwords
        '
        Me.mnuDB_Passwords.Text = "Change Database Passwords"
        '
        'mnuReports
        '
        Me.mnuReports.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuReportManager})
        Me.mnuReports.ShowText = True
        Me.mnuReports.Text = "Reports"
        '
        'mnuReportManager
        '
        Me.mnuReportManager.Text = "Report Manager"
        '
        'mnuWindow
        '
        Me.mnuWindow.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuWindow_Arrange})
        Me.mnuWindow.ShowText = True
        Me.mnuWindow.Text = "Window"
        '
        'mnuWindow_Arrange
        '
        Me.mnuWindow_Arrange.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuArrange_Cascade, Me.mnuArrange_Tile})
        Me.mnuWindow_Arrange.ShowText = True
        Me.mnuWindow_Arrange.Text = "Arrange Windows"
        '
        'mnuArrange_Cascade
        '
        Me.mnuArrange_Cascade.ShowText = True
        Me.mnuArrange_Cascade.Text = "Cascade"
        '
        'mnuArrange_Tile
        '
        Me.mnuArrange_Tile.ShowText = True
        Me.mnuArrange_Tile.Text = "Tile"
        '
        'mnuHelp
        '
        Me.mnuHelp.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuHelp_Help, Me.mnuHelp_UserGuide, Me.mnuHelp_EULA, Me.mnuHelp_Sep1, Me.mnuHelp_About, Me.mnuHelp_Sep2, Me.mnuHelp_EnterProductKey, Me.mnuHelp_Sep3, Me.mnuHelp_Assistant})
        Me.mnuHelp.ShowText = True
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelp_Help
        '
        Me.mnuHelp_Help.Image = CType(resources.GetObject("mnuHelp_Help.Image"), System.Drawing.Image)
        Me.mnuHelp_Help.ShowText = True
        Me.mnuHelp_Help.Text = "Help"
        '
        'mnuHelp_UserGuide
        '
        Me.mnuHelp_UserGuide.ShowText = True
        Me.mnuHelp_UserGuide.Text = "Printable Manual"
        '
        'mnuHelp_EULA
        '
        Me.mnuHelp_EULA.ShowText = True
        Me.mnuHelp_EULA.Text = "Licence Agreement"
        '
        'mnuHelp_About
        '
        Me.mnuHelp_About.ShowText = True
        Me.mnuHelp_About.Text = "About"
        '
        'mnuHelp_EnterProductKey
        '
        Me.mnuHelp_EnterProductKey.ShowText = True
        Me.mnuHelp_EnterProductKey.Text = "Enter Product Key"
        '
        'mnuHelp_Assistant
        '
        Me.mnuHelp_Assistant.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.mnuAppAssistant_Hide, Me.mnuAppAssistant_Options})
        Me.mnuHelp_Assistant.ShowText = True
        Me.mnuHelp_Assistant.Text = "Application Assistant"
        '
        'mnuAppAssistant_Hide
        '
        Me.mnuAppAssistant_Hide.ShowText = True
        Me.mnuAppAssistant_Hide.Text = "Hide"
        '
        'mnuAppAssistant_Options
        '
        Me.mnuAppAssistant_Options.ShowText = True
        Me.mnuAppAssistant_Options.Text = "Options"
        '
        'ContextMainMenu_Toolbar
        '
        Me.ContextMainMenu_Toolbar.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.mnuDockLeft, Me.mnuDockright, Me.mnuDockBottom, Me.mnuDockTop, Me.MenuItem5, Me.mnuAddRemoveItems, Me.MenuItem8})
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Text = "-"
        '
        'mnuDockLeft
        '
        Me.mnuDockLeft.Checked = True
        Me.mnuDockLeft.Index = 1
        Me.mnuDockLeft.RadioCheck = True
        Me.mnuDockLeft.Text = "Dock Left"
        '
        'mnuDockright
        '
        Me.mnuDockright.Index = 2
        Me.mnuDockright.Text = "Dock Right"
        '
        'mnuDockBottom
        '
        Me.mnuDockBottom.Index = 3
        Me.mnuDockBottom.Text = "Dock Bottom"
        '
        'mnuDockTop
        '
        Me.mnuDockTop.Index = 4
        Me.mnuDockTop.Text = "Dock Top"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 5
        Me.MenuItem5.Text = "-"
        '
        'mnuAddRemoveItems
        '
        Me.mnuAddRemoveItems.Enabled = False
        Me.mnuAddRemoveItems.Index = 6
        Me.mnuAddRemoveItems.Text = "Add/Remove Items"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Text = "-"
        '
        'statusbar
        '
        Me.statusbar.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statusbar.Location = New System.Drawing.Point(0, 474)
        Me.statusbar.Name = "statusbar"
        Me.statusbar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpDateTime, Me.sbpSystemUser, Me.Progressbar, Me.sbpAppUser})
        Me.statusbar.ShowPanels = True
        Me.statusbar.Size = New System.Drawing.Size(768, 20)
        Me.statusbar.TabIndex = 5
        Me.statusbar.Text = "VJ Status Bar"
        '
        'sbpDateTime
        '
        Me.sbpDateTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpDateTime.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.sbpDateTime.Icon = CType(resources.GetObject("sbpDateTime.Icon"), System.Drawing.Icon)
        Me.sbpDateTime.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.sbpDateTime.Width = 188
        '
        'sbpSystemUser
        '
        Me.sbpSystemUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpSystemUser.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.sbpSystemUser.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.sbpSystemUser.Width = 188
        '
        'Progressbar
        '
        Me.Progressbar.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.Progressbar.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.Progressbar.Maximum = 100
        Me.Progressbar.Minimum = 1
        Me.Progressbar.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Progressbar.Value = 0
        Me.Progressbar.Width = 188
        '
        'sbpAppUser
        '
        Me.sbpAppUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpAppUser.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.sbpAppUser.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.sbpAppUser.Width = 188
        '
        'cmdbarSideBar
        '
        Me.cmdbarSideBar.BackColor = System.Drawing.Color.Transparent
        Me.cmdbarSideBar.ContextMenu = Me.ContextMainMenu_Toolbar
        Me.cmdbarSideBar.CustomizeText = "&Customize Toolbar..."
        Me.cmdbarSideBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdbarSideBar.Enabled = False
        Me.dockingManagerExtender1.SetFullTitle(Me.cmdbarSideBar, "cmdbarSideBar")
        Me.cmdbarSideBar.ID = 1332
        Me.cmdbarSideBar.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdbarNewCust, Me.cmdbarSep1, Me.cmdbarNewReservation, Me.cmdbarSep2, Me.cmdbarNewRentalTrans, Me.cmdbarSep3, Me.cmdbarNewReturn, Me.cmdbarSep4, Me.cmdbarSep5, Me.cmdbarNewSale})
        Me.cmdbarSideBar.Location = New System.Drawing.Point(0, 82)
        Me.cmdbarSideBar.Margins.Bottom = 1
        Me.cmdbarSideBar.Margins.Left = 1
        Me.cmdbarSideBar.Margins.Right = 1
        Me.cmdbarSideBar.Margins.Top = 1
        Me.cmdbarSideBar.Name = "cmdbarSideBar"
        Me.cmdbarSideBar.ShowGripper = False
        Me.cmdbarSideBar.Size = New System.Drawing.Size(77, 392)
        Me.cmdbarSideBar.TabIndex = 0
        Me.cmdbarSideBar.TabStop = False
        Me.cmdbarSideBar.Text = "Quick Launch bar"
        Me.dockingManagerExtender1.SetTitle(Me.cmdbarSideBar, "cmdbarSideBar")
        '
        'cmdbarNewCust
        '
        Me.cmdbarNewCust.Image = CType(resources.GetObject("cmdbarNewCust.Image"), System.Drawing.Image)
        Me.cmdbarNewCust.PadHorizontal = 5
        Me.cmdbarNewCust.PadVertical = 5
        Me.cmdbarNewCust.Shortcut = System.Windows.Forms.Shortcut.ShiftIns
        Me.cmdbarNewCust.Text = "New Customer"
        '
        'cmdbarNewReservation
        '
        Me.cmdbarNewReservation.Image = CType(resources.GetObject("cmdbarNewReservation.Image"), System.Drawing.Image)
        Me.cmdbarNewReservation.PadHorizontal = 5
        Me.cmdbarNewReservation.PadVertical = 5
        Me.cmdbarNewReservation.Text = "New Reservation"
        '
        'cmdbarSep2
        '
        Me.cmdbarSep2.Visible = False
        '
        'cmdbarNewRentalTrans
        '
        Me.cmdbarNewRentalTrans.Image = CType(resources.GetObject("cmdbarNewRentalTrans.Image"), System.Drawing.Image)
        Me.cmdbarNewRentalTrans.PadHorizontal = 5
        Me.cmdbarNewRentalTrans.PadVertical = 5
        Me.cmdbarNewRentalTrans.Text = "New Rental"
        '
        'cmdbarSep3
        '
        Me.cmdbarSep3.Visible = False
        '
        'cmdbarNewReturn
        '
        Me.cmdbarNewReturn.Image = CType(resources.GetObject("cmdbarNewReturn.Image"), System.Drawing.Image)
        Me.cmdbarNewReturn.PadHorizontal = 5
        Me.cmdbarNewReturn.PadVertical = 5
        Me.cmdbarNewReturn.Text = "Fast Returns"
        '
        'cmdbarSep4
        '
        Me.cmdbarSep4.Visible = False
        '
        'cmdbarNewSale
        '
        Me.cmdbarNewSale.Image = CType(resources.GetObject("cmdbarNewSale.Image"), System.Drawing.Image)
        Me.cmdbarNewSale.PadHorizontal = 5
        Me.cmdbarNewSale.PadVertical = 5
        Me.cmdbarNewSale.Text = "New Sale"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'pnlSysUser
        '
        Me.pnlSysUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSysUser.BackColor = System.Drawing.Color.White
        Me.pnlSysUser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSysUser.Controls.Add(Me.pic_CurrentUser)
        Me.dockingManagerExtender1.SetFullTitle(Me.pnlSysUser, "pnlSysUser")
        Me.pnlSysUser.Location = New System.Drawing.Point(672, 368)
        Me.pnlSysUser.Name = "pnlSysUser"
        Me.pnlSysUser.Size = New System.Drawing.Size(96, 104)
        Me.pnlSysUser.TabIndex = 8
        Me.dockingManagerExtender1.SetTitle(Me.pnlSysUser, "pnlSysUser")
        '
        'pic_CurrentUser
        '
        Me.pic_CurrentUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic_CurrentUser.ImageIndex = 0
        Me.pic_CurrentUser.ImageList = Nothing
        Me.pic_CurrentUser.Location = New System.Drawing.Point(0, 0)
        Me.pic_CurrentUser.Name = "pic_CurrentUser"
        Me.pic_CurrentUser.Size = New System.Drawing.Size(92, 100)
        Me.pic_CurrentUser.TabIndex = 0
        Me.pic_CurrentUser.Text = "Current User"
        '
        'ImgList_FileMenu
        '
        Me.ImgList_FileMenu.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList_FileMenu.ImageStream = CType(resources.GetObject("ImgList_FileMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList_FileMenu.TransparentColor = System.Drawing.Color.Transparent
        '
        'mnuLogOut
        '
        Me.mnuLogOut.Checked = True
        Me.mnuLogOut.Enabled = False
        Me.mnuLogOut.Image = CType(resources.GetObject("mnuLogOut.Image"), System.Drawing.Image)
        Me.mnuLogOut.Text = "Log Out"
        '
        'dockingManagerExtender1
        '
        Me.dockingManagerExtender1.ContainerControl = Me
        Me.dockingManagerExtender1.InnerControl = Nothing
        Me.dockingManagerExtender1.OuterControl = Me.cmdbarSideBar
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImgNoCustPhoto
        '
        Me.ImgNoCustPhoto.Image = CType(resources.GetObject("ImgNoCustPhoto.Image"), System.Drawing.Image)
        '
        'ImgNoUserPhoto
        '
        Me.ImgNoUserPhoto.Image = CType(resources.GetObject("ImgNoUserPhoto.Image"), System.Drawing.Image)
        '
        'TopcmdHelp
        '
        Me.TopcmdHelp.Image = CType(resources.GetObject("TopcmdHelp.Image"), System.Drawing.Image)
        Me.TopcmdHelp.PadHorizontal = 10
        Me.TopcmdHelp.Text = "Help"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(768, 494)
        Me.Controls.Add(Me.cmdbarSideBar)
        Me.Controls.Add(Me.statusbar)
        Me.Controls.Add(Me.commandBarDockLeft)
        Me.Controls.Add(Me.commandBarDockRight)
        Me.Controls.Add(Me.cmdbarDockTop)
        Me.Controls.Add(Me.commandBarDockBottom)
        Me.Controls.Add(Me.pnlSysUser)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "Video Junky 2006"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.cmdbarDockTop.ResumeLayout(False)
        CType(Me.tblTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuFileMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpSystemUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Progressbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpAppUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdbarSideBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSysUser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
