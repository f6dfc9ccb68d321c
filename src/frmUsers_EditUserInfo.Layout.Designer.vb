Partial Class frmUsers_EditUserInfo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUsers_EditUserInfo))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdsep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddPhoto = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdDeleteUser = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpUserDetails = New NETXP.Controls.XPGroupBox
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxSurname = New System.Windows.Forms.TextBox
        Me.tbxPassword = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxPhotoPath = New System.Windows.Forms.TextBox
        Me.tbxUsername = New System.Windows.Forms.TextBox
        Me.grpPermissions = New NETXP.Controls.XPGroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_General = New System.Windows.Forms.ContextMenu
        Me.mnuGen_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuGen_UnSelectAll = New System.Windows.Forms.MenuItem
        Me.chbImportCustData = New NETXP.Controls.XPCheckBox
        Me.chbImportRentalData = New NETXP.Controls.XPCheckBox
        Me.chbLockVJ = New NETXP.Controls.XPCheckBox
        Me.tabCustomers = New System.Windows.Forms.TabPage
        Me.BlendPanel3 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_Customers = New System.Windows.Forms.ContextMenu
        Me.mnuCust_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuCust_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbNewCustWhishlist = New NETXP.Controls.XPCheckBox
        Me.chbEditCustWhishlist = New NETXP.Controls.XPCheckBox
        Me.chbCheckBirthdays = New NETXP.Controls.XPCheckBox
        Me.chbPayFines = New NETXP.Controls.XPCheckBox
        Me.chbDeleteFines = New NETXP.Controls.XPCheckBox
        Me.chbCustomerTypes = New NETXP.Controls.XPCheckBox
        Me.chbCreateContractPlan = New NETXP.Controls.XPCheckBox
        Me.chbEditContractPlan = New NETXP.Controls.XPCheckBox
        Me.chbCreateCust = New NETXP.Controls.XPCheckBox
        Me.chbEditCust = New NETXP.Controls.XPCheckBox
        Me.chbContractPayments = New NETXP.Controls.XPCheckBox
        Me.chbAdjustCustBal = New NETXP.Controls.XPCheckBox
        Me.chbRegFingerprint = New NETXP.Controls.XPCheckBox
        Me.tabRentalItems = New System.Windows.Forms.TabPage
        Me.BlendPanel4 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_Rentals = New System.Windows.Forms.ContextMenu
        Me.mnuRentals_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuRentals_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbFindRental = New NETXP.Controls.XPCheckBox
        Me.chbManageGenres = New NETXP.Controls.XPCheckBox
        Me.chbViewTransfers = New NETXP.Controls.XPCheckBox
        Me.chbTransferRentals = New NETXP.Controls.XPCheckBox
        Me.chbViewEditComingSoon = New NETXP.Controls.XPCheckBox
        Me.chbAddComingSoonTitles = New NETXP.Controls.XPCheckBox
        Me.chbPlayTrailers = New NETXP.Controls.XPCheckBox
        Me.chbAutoMapTrailersnCovers = New NETXP.Controls.XPCheckBox
        Me.chbCreateRenCat = New NETXP.Controls.XPCheckBox
        Me.chbRentalTypes = New NETXP.Controls.XPCheckBox
        Me.chbEditRental = New NETXP.Controls.XPCheckBox
        Me.chbMoveRenCat = New NETXP.Controls.XPCheckBox
        Me.chbChangeTagNo = New NETXP.Controls.XPCheckBox
        Me.chbCreateRental = New NETXP.Controls.XPCheckBox
        Me.chbEditRenCat = New NETXP.Controls.XPCheckBox
        Me.tabProducts = New System.Windows.Forms.TabPage
        Me.BlendPanel9 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_Products = New System.Windows.Forms.ContextMenu
        Me.mnuProd_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuProd_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbAddSuppliers = New NETXP.Controls.XPCheckBox
        Me.chbViewEditSuppliers = New NETXP.Controls.XPCheckBox
        Me.chbManageProductTypes = New NETXP.Controls.XPCheckBox
        Me.chbAddProducts = New NETXP.Controls.XPCheckBox
        Me.chbViewEditProducts = New NETXP.Controls.XPCheckBox
        Me.chbAdjustStockLevels = New NETXP.Controls.XPCheckBox
        Me.chbReceiveStock = New NETXP.Controls.XPCheckBox
        Me.tabTransactions = New System.Windows.Forms.TabPage
        Me.BlendPanel5 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_Trans = New System.Windows.Forms.ContextMenu
        Me.mnuTrans_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuTrans_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbPrintReceipts = New NETXP.Controls.XPCheckBox
        Me.chbNewSale = New NETXP.Controls.XPCheckBox
        Me.chbVoidSale = New NETXP.Controls.XPCheckBox
        Me.chbNewRenTrans = New NETXP.Controls.XPCheckBox
        Me.chbFastReturns = New NETXP.Controls.XPCheckBox
        Me.chbCustReturns = New NETXP.Controls.XPCheckBox
        Me.chbBulkReturns = New NETXP.Controls.XPCheckBox
        Me.chbEditReservation = New NETXP.Controls.XPCheckBox
        Me.chbNewReservation = New NETXP.Controls.XPCheckBox
        Me.chbVoidRenTrans = New NETXP.Controls.XPCheckBox
        Me.chbUnreturnRental = New NETXP.Controls.XPCheckBox
        Me.chbSwopRentalItem = New NETXP.Controls.XPCheckBox
        Me.tabTools = New System.Windows.Forms.TabPage
        Me.BlendPanel6 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_Tools = New System.Windows.Forms.ContextMenu
        Me.mnuTools_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuTools_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbSendSMS = New NETXP.Controls.XPCheckBox
        Me.chbReadSMS = New NETXP.Controls.XPCheckBox
        Me.chbCreateSMSTemplates = New NETXP.Controls.XPCheckBox
        Me.chbVjErrViewer = New NETXP.Controls.XPCheckBox
        Me.chbPrintBClbls = New NETXP.Controls.XPCheckBox
        Me.chbOptions = New NETXP.Controls.XPCheckBox
        Me.chbCreatePromo = New NETXP.Controls.XPCheckBox
        Me.chbEditPromo = New NETXP.Controls.XPCheckBox
        Me.chbCreateUsers = New NETXP.Controls.XPCheckBox
        Me.chbEditUsers = New NETXP.Controls.XPCheckBox
        Me.tabDatabase = New System.Windows.Forms.TabPage
        Me.BlendPanel7 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_DB = New System.Windows.Forms.ContextMenu
        Me.mnuDB_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuDB_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbBackupDB = New NETXP.Controls.XPCheckBox
        Me.chbRestoreDB = New NETXP.Controls.XPCheckBox
        Me.chbCompact = New NETXP.Controls.XPCheckBox
        Me.chbChangeDBPWds = New NETXP.Controls.XPCheckBox
        Me.tabReports = New System.Windows.Forms.TabPage
        Me.BlendPanel8 = New VbPowerPack.BlendPanel
        Me.ctxtmnu_Reports = New System.Windows.Forms.ContextMenu
        Me.mnuReports_SelectAll = New System.Windows.Forms.MenuItem
        Me.mnuReports_unSelectAll = New System.Windows.Forms.MenuItem
        Me.chbRevenue = New NETXP.Controls.XPCheckBox
        Me.chbTrans = New NETXP.Controls.XPCheckBox
        Me.chbReserve = New NETXP.Controls.XPCheckBox
        Me.chbCust = New NETXP.Controls.XPCheckBox
        Me.chbRentals = New NETXP.Controls.XPCheckBox
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImgVJUser = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpUserDetails.SuspendLayout()
        Me.grpPermissions.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.tabCustomers.SuspendLayout()
        Me.BlendPanel3.SuspendLayout()
        Me.tabRentalItems.SuspendLayout()
        Me.BlendPanel4.SuspendLayout()
        Me.tabProducts.SuspendLayout()
        Me.BlendPanel9.SuspendLayout()
        Me.tabTransactions.SuspendLayout()
        Me.BlendPanel5.SuspendLayout()
        Me.tabTools.SuspendLayout()
        Me.BlendPanel6.SuspendLayout()
        Me.tabDatabase.SuspendLayout()
        Me.BlendPanel7.SuspendLayout()
        Me.tabReports.SuspendLayout()
        Me.BlendPanel8.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSave, Me.cmdsep2, Me.cmdAddPhoto, Me.cmdSep3, Me.cmdDeleteUser})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(608, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdAddPhoto
        '
        Me.cmdAddPhoto.Image = CType(resources.GetObject("cmdAddPhoto.Image"), System.Drawing.Image)
        Me.cmdAddPhoto.ShowText = True
        Me.cmdAddPhoto.Text = "Capture Photo"
        '
        'cmdDeleteUser
        '
        Me.cmdDeleteUser.Image = CType(resources.GetObject("cmdDeleteUser.Image"), System.Drawing.Image)
        Me.cmdDeleteUser.PadHorizontal = 10
        Me.cmdDeleteUser.ShowText = True
        Me.cmdDeleteUser.Text = "Delete User"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpUserDetails)
        Me.BlendPanel1.Controls.Add(Me.grpPermissions)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(608, 383)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpUserDetails
        '
        Me.grpUserDetails.BackColor = System.Drawing.SystemColors.Control
        Me.grpUserDetails.Controls.Add(Me.tbxName)
        Me.grpUserDetails.Controls.Add(Me.Label1)
        Me.grpUserDetails.Controls.Add(Me.Label2)
        Me.grpUserDetails.Controls.Add(Me.Label3)
        Me.grpUserDetails.Controls.Add(Me.Label4)
        Me.grpUserDetails.Controls.Add(Me.tbxSurname)
        Me.grpUserDetails.Controls.Add(Me.tbxPassword)
        Me.grpUserDetails.Controls.Add(Me.Label5)
        Me.grpUserDetails.Controls.Add(Me.tbxPhotoPath)
        Me.grpUserDetails.Controls.Add(Me.tbxUsername)
        Me.grpUserDetails.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpUserDetails.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUserDetails.Location = New System.Drawing.Point(8, 8)
        Me.grpUserDetails.Name = "grpUserDetails"
        Me.grpUserDetails.Size = New System.Drawing.Size(456, 120)
        Me.grpUserDetails.TabIndex = 0
        Me.grpUserDetails.TabStop = False
        Me.grpUserDetails.Text = "User Details"
        '
        'tbxName
        '
        Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxName.Location = New System.Drawing.Point(96, 56)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(168, 20)
        Me.tbxName.TabIndex = 1
        Me.tbxName.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(280, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Surname"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Username"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(280, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSurname
        '
        Me.tbxSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSurname.Location = New System.Drawing.Point(344, 56)
        Me.tbxSurname.Name = "tbxSurname"
        Me.tbxSurname.Size = New System.Drawing.Size(104, 20)
        Me.tbxSurname.TabIndex = 3
        Me.tbxSurname.Text = ""
        '
        'tbxPassword
        '
        Me.tbxPassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPassword.Location = New System.Drawing.Point(344, 24)
        Me.tbxPassword.MaxLength = 8
        Me.tbxPassword.Name = "tbxPassword"
        Me.tbxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPassword.Size = New System.Drawing.Size(104, 20)
        Me.tbxPassword.TabIndex = 2
        Me.tbxPassword.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Photo Path"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxPhotoPath
        '
        Me.tbxPhotoPath.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPhotoPath.Location = New System.Drawing.Point(96, 88)
        Me.tbxPhotoPath.Name = "tbxPhotoPath"
        Me.tbxPhotoPath.ReadOnly = True
        Me.tbxPhotoPath.Size = New System.Drawing.Size(352, 20)
        Me.tbxPhotoPath.TabIndex = 1
        Me.tbxPhotoPath.TabStop = False
        Me.tbxPhotoPath.Text = ""
        '
        'tbxUsername
        '
        Me.tbxUsername.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxUsername.Location = New System.Drawing.Point(96, 24)
        Me.tbxUsername.Name = "tbxUsername"
        Me.tbxUsername.Size = New System.Drawing.Size(168, 20)
        Me.tbxUsername.TabIndex = 0
        Me.tbxUsername.Text = ""
        '
        'grpPermissions
        '
        Me.grpPermissions.BackColor = System.Drawing.SystemColors.Control
        Me.grpPermissions.Controls.Add(Me.TabControl1)
        Me.grpPermissions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPermissions.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPermissions.Location = New System.Drawing.Point(8, 136)
        Me.grpPermissions.Name = "grpPermissions"
        Me.grpPermissions.Size = New System.Drawing.Size(592, 240)
        Me.grpPermissions.TabIndex = 1
        Me.grpPermissions.TabStop = False
        Me.grpPermissions.Text = "Permissions"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabGeneral)
        Me.TabControl1.Controls.Add(Me.tabCustomers)
        Me.TabControl1.Controls.Add(Me.tabRentalItems)
        Me.TabControl1.Controls.Add(Me.tabProducts)
        Me.TabControl1.Controls.Add(Me.tabTransactions)
        Me.TabControl1.Controls.Add(Me.tabTools)
        Me.TabControl1.Controls.Add(Me.tabDatabase)
        Me.TabControl1.Controls.Add(Me.tabReports)
        Me.TabControl1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(8, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 208)
        Me.TabControl1.TabIndex = 2
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.Color.Transparent
        Me.tabGeneral.Controls.Add(Me.BlendPanel2)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 25)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(568, 179)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.ContextMenu = Me.ctxtmnu_General
        Me.BlendPanel2.Controls.Add(Me.chbImportCustData)
        Me.BlendPanel2.Controls.Add(Me.chbImportRentalData)
        Me.BlendPanel2.Controls.Add(Me.chbLockVJ)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel2.TabIndex = 6
        '
        'ctxtmnu_General
        '
        Me.ctxtmnu_General.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGen_SelectAll, Me.mnuGen_UnSelectAll})
        '
        'mnuGen_SelectAll
        '
        Me.mnuGen_SelectAll.Index = 0
        Me.mnuGen_SelectAll.Text = "Select All"
        '
        'mnuGen_UnSelectAll
        '
        Me.mnuGen_UnSelectAll.Index = 1
        Me.mnuGen_UnSelectAll.Text = "Un-Select All"
        '
        'chbImportCustData
        '
        Me.chbImportCustData.BackColor = System.Drawing.Color.Transparent
        Me.chbImportCustData.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbImportCustData.Location = New System.Drawing.Point(8, 8)
        Me.chbImportCustData.Name = "chbImportCustData"
        Me.chbImportCustData.Size = New System.Drawing.Size(136, 24)
        Me.chbImportCustData.TabIndex = 0
        Me.chbImportCustData.Text = "Import Customer Data"
        Me.ToolTip1.SetToolTip(Me.chbImportCustData, "Allow this user to import customers from the excel template.")
        '
        'chbImportRentalData
        '
        Me.chbImportRentalData.BackColor = System.Drawing.Color.Transparent
        Me.chbImportRentalData.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbImportRentalData.Location = New System.Drawing.Point(8, 32)
        Me.chbImportRentalData.Name = "chbImportRentalData"
        Me.chbImportRentalData.Size = New System.Drawing.Size(136, 24)
        Me.chbImportRentalData.TabIndex = 1
        Me.chbImportRentalData.Text = "Import Rentals"
        Me.ToolTip1.SetToolTip(Me.chbImportRentalData, "Allow this user to import rental items from the excel template.")
        '
        'chbLockVJ
        '
        Me.chbLockVJ.BackColor = System.Drawing.Color.Transparent
        Me.chbLockVJ.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbLockVJ.Location = New System.Drawing.Point(8, 56)
        Me.chbLockVJ.Name = "chbLockVJ"
        Me.chbLockVJ.Size = New System.Drawing.Size(136, 24)
        Me.chbLockVJ.TabIndex = 2
        Me.chbLockVJ.Text = "Lock Video Junky"
        Me.ToolTip1.SetToolTip(Me.chbLockVJ, "Allow this user to lock video junky.")
        '
        'tabCustomers
        '
        Me.tabCustomers.BackColor = System.Drawing.Color.Transparent
        Me.tabCustomers.Controls.Add(Me.BlendPanel3)
        Me.tabCustomers.Location = New System.Drawing.Point(4, 25)
        Me.tabCustomers.Name = "tabCustomers"
        Me.tabCustomers.Size = New System.Drawing.Size(568, 179)
        Me.tabCustomers.TabIndex = 1
        Me.tabCustomers.Text = "Customers"
        '
        'BlendPanel3
        '
        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel3.ContextMenu = Me.ctxtmnu_Customers
        Me.BlendPanel3.Controls.Add(Me.chbNewCustWhishlist)
        Me.BlendPanel3.Controls.Add(Me.chbEditCustWhishlist)
        Me.BlendPanel3.Controls.Add(Me.chbCheckBirthdays)
        Me.BlendPanel3.Controls.Add(Me.chbPayFines)
        Me.BlendPanel3.Controls.Add(Me.chbDeleteFines)
        Me.BlendPanel3.Controls.Add(Me.chbCustomerTypes)
        Me.BlendPanel3.Controls.Add(Me.chbCreateContractPlan)
        Me.BlendPanel3.Controls.Add(Me.chbEditContractPlan)
        Me.BlendPanel3.Controls.Add(Me.chbCreateCust)
        Me.BlendPanel3.Controls.Add(Me.chbEditCust)
        Me.BlendPanel3.Controls.Add(Me.chbContractPayments)
        Me.BlendPanel3.Controls.Add(Me.chbAdjustCustBal)
        Me.BlendPanel3.Controls.Add(Me.chbRegFingerprint)
        Me.BlendPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel3.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel3.Name = "BlendPanel3"
        Me.BlendPanel3.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel3.TabIndex = 7
        '
        'ctxtmnu_Customers
        '
        Me.ctxtmnu_Customers.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCust_SelectAll, Me.mnuCust_unSelectAll})
        '
        'mnuCust_SelectAll
        '
        Me.mnuCust_SelectAll.Index = 0
        Me.mnuCust_SelectAll.Text = "Select All"
        '
        'mnuCust_unSelectAll
        '
        Me.mnuCust_unSelectAll.Index = 1
        Me.mnuCust_unSelectAll.Text = "Un-Select All"
        '
        'chbNewCustWhishlist
        '
        Me.chbNewCustWhishlist.BackColor = System.Drawing.Color.Transparent
        Me.chbNewCustWhishlist.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbNewCustWhishlist.Location = New System.Drawing.Point(184, 32)
        Me.chbNewCustWhishlist.Name = "chbNewCustWhishlist"
        Me.chbNewCustWhishlist.Size = New System.Drawing.Size(144, 24)
        Me.chbNewCustWhishlist.TabIndex = 13
        Me.chbNewCustWhishlist.Text = "Add Wishlist Items"
        '
        'chbEditCustWhishlist
        '
        Me.chbEditCustWhishlist.BackColor = System.Drawing.Color.Transparent
        Me.chbEditCustWhishlist.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditCustWhishlist.Location = New System.Drawing.Point(184, 56)
        Me.chbEditCustWhishlist.Name = "chbEditCustWhishlist"
        Me.chbEditCustWhishlist.Size = New System.Drawing.Size(144, 24)
        Me.chbEditCustWhishlist.TabIndex = 12
        Me.chbEditCustWhishlist.Text = "View/Edit Wishlists"
        '
        'chbCheckBirthdays
        '
        Me.chbCheckBirthdays.BackColor = System.Drawing.Color.Transparent
        Me.chbCheckBirthdays.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCheckBirthdays.Location = New System.Drawing.Point(184, 8)
        Me.chbCheckBirthdays.Name = "chbCheckBirthdays"
        Me.chbCheckBirthdays.Size = New System.Drawing.Size(144, 24)
        Me.chbCheckBirthdays.TabIndex = 11
        Me.chbCheckBirthdays.Text = "Check Birthdays"
        '
        'chbPayFines
        '
        Me.chbPayFines.BackColor = System.Drawing.Color.Transparent
        Me.chbPayFines.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPayFines.Location = New System.Drawing.Point(184, 80)
        Me.chbPayFines.Name = "chbPayFines"
        Me.chbPayFines.Size = New System.Drawing.Size(144, 24)
        Me.chbPayFines.TabIndex = 8
        Me.chbPayFines.Text = "Pay Fines"
        '
        'chbDeleteFines
        '
        Me.chbDeleteFines.BackColor = System.Drawing.Color.Transparent
        Me.chbDeleteFines.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbDeleteFines.Location = New System.Drawing.Point(184, 104)
        Me.chbDeleteFines.Name = "chbDeleteFines"
        Me.chbDeleteFines.Size = New System.Drawing.Size(144, 24)
        Me.chbDeleteFines.TabIndex = 9
        Me.chbDeleteFines.Text = "Delete Fines"
        '
        'chbCustomerTypes
        '
        Me.chbCustomerTypes.BackColor = System.Drawing.Color.Transparent
        Me.chbCustomerTypes.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCustomerTypes.Location = New System.Drawing.Point(8, 80)
        Me.chbCustomerTypes.Name = "chbCustomerTypes"
        Me.chbCustomerTypes.Size = New System.Drawing.Size(184, 24)
        Me.chbCustomerTypes.TabIndex = 7
        Me.chbCustomerTypes.Text = "Add/Remove Customer Types"
        Me.ToolTip1.SetToolTip(Me.chbCustomerTypes, "Allow this user to add/remove customer types.")
        '
        'chbCreateContractPlan
        '
        Me.chbCreateContractPlan.BackColor = System.Drawing.Color.Transparent
        Me.chbCreateContractPlan.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreateContractPlan.Location = New System.Drawing.Point(8, 128)
        Me.chbCreateContractPlan.Name = "chbCreateContractPlan"
        Me.chbCreateContractPlan.Size = New System.Drawing.Size(160, 24)
        Me.chbCreateContractPlan.TabIndex = 2
        Me.chbCreateContractPlan.Text = "Create Contract Plan"
        Me.ToolTip1.SetToolTip(Me.chbCreateContractPlan, "Allow this user to create contract plans.")
        '
        'chbEditContractPlan
        '
        Me.chbEditContractPlan.BackColor = System.Drawing.Color.Transparent
        Me.chbEditContractPlan.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditContractPlan.Location = New System.Drawing.Point(8, 152)
        Me.chbEditContractPlan.Name = "chbEditContractPlan"
        Me.chbEditContractPlan.Size = New System.Drawing.Size(120, 24)
        Me.chbEditContractPlan.TabIndex = 3
        Me.chbEditContractPlan.Text = "Edit Contract Plans"
        Me.ToolTip1.SetToolTip(Me.chbEditContractPlan, "Allow this user to edit contract plans.")
        '
        'chbCreateCust
        '
        Me.chbCreateCust.BackColor = System.Drawing.Color.Transparent
        Me.chbCreateCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreateCust.Location = New System.Drawing.Point(8, 8)
        Me.chbCreateCust.Name = "chbCreateCust"
        Me.chbCreateCust.Size = New System.Drawing.Size(112, 24)
        Me.chbCreateCust.TabIndex = 4
        Me.chbCreateCust.Text = "Create Customer"
        Me.ToolTip1.SetToolTip(Me.chbCreateCust, "Allow this user to create customers.")
        '
        'chbEditCust
        '
        Me.chbEditCust.BackColor = System.Drawing.Color.Transparent
        Me.chbEditCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditCust.Location = New System.Drawing.Point(8, 32)
        Me.chbEditCust.Name = "chbEditCust"
        Me.chbEditCust.Size = New System.Drawing.Size(136, 24)
        Me.chbEditCust.TabIndex = 5
        Me.chbEditCust.Text = "Edit Customer Details"
        Me.ToolTip1.SetToolTip(Me.chbEditCust, "Allow this user to edit customers details.")
        '
        'chbContractPayments
        '
        Me.chbContractPayments.BackColor = System.Drawing.Color.Transparent
        Me.chbContractPayments.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbContractPayments.Location = New System.Drawing.Point(8, 56)
        Me.chbContractPayments.Name = "chbContractPayments"
        Me.chbContractPayments.Size = New System.Drawing.Size(136, 24)
        Me.chbContractPayments.TabIndex = 6
        Me.chbContractPayments.Text = "Contract Payments"
        Me.ToolTip1.SetToolTip(Me.chbContractPayments, "Allow this user to perform contract payments.")
        '
        'chbAdjustCustBal
        '
        Me.chbAdjustCustBal.BackColor = System.Drawing.Color.Transparent
        Me.chbAdjustCustBal.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbAdjustCustBal.Location = New System.Drawing.Point(8, 104)
        Me.chbAdjustCustBal.Name = "chbAdjustCustBal"
        Me.chbAdjustCustBal.Size = New System.Drawing.Size(160, 24)
        Me.chbAdjustCustBal.TabIndex = 1
        Me.chbAdjustCustBal.Text = "Adjust Customer Balances"
        Me.ToolTip1.SetToolTip(Me.chbAdjustCustBal, "Allow this user to adjust customer balances.")
        '
        'chbRegFingerprint
        '
        Me.chbRegFingerprint.BackColor = System.Drawing.Color.Transparent
        Me.chbRegFingerprint.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbRegFingerprint.Location = New System.Drawing.Point(184, 128)
        Me.chbRegFingerprint.Name = "chbRegFingerprint"
        Me.chbRegFingerprint.Size = New System.Drawing.Size(144, 24)
        Me.chbRegFingerprint.TabIndex = 9
        Me.chbRegFingerprint.Text = "Register Fingerprints"
        '
        'tabRentalItems
        '
        Me.tabRentalItems.Controls.Add(Me.BlendPanel4)
        Me.tabRentalItems.Location = New System.Drawing.Point(4, 25)
        Me.tabRentalItems.Name = "tabRentalItems"
        Me.tabRentalItems.Size = New System.Drawing.Size(568, 179)
        Me.tabRentalItems.TabIndex = 2
        Me.tabRentalItems.Text = "Rental Items"
        '
        'BlendPanel4
        '
        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel4.ContextMenu = Me.ctxtmnu_Rentals
        Me.BlendPanel4.Controls.Add(Me.chbFindRental)
        Me.BlendPanel4.Controls.Add(Me.chbManageGenres)
        Me.BlendPanel4.Controls.Add(Me.chbViewTransfers)
        Me.BlendPanel4.Controls.Add(Me.chbTransferRentals)
        Me.BlendPanel4.Controls.Add(Me.chbViewEditComingSoon)
        Me.BlendPanel4.Controls.Add(Me.chbAddComingSoonTitles)
        Me.BlendPanel4.Controls.Add(Me.chbPlayTrailers)
        Me.BlendPanel4.Controls.Add(Me.chbAutoMapTrailersnCovers)
        Me.BlendPanel4.Controls.Add(Me.chbCreateRenCat)
        Me.BlendPanel4.Controls.Add(Me.chbRentalTypes)
        Me.BlendPanel4.Controls.Add(Me.chbEditRental)
        Me.BlendPanel4.Controls.Add(Me.chbMoveRenCat)
        Me.BlendPanel4.Controls.Add(Me.chbChangeTagNo)
        Me.BlendPanel4.Controls.Add(Me.chbCreateRental)
        Me.BlendPanel4.Controls.Add(Me.chbEditRenCat)
        Me.BlendPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel4.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel4.Name = "BlendPanel4"
        Me.BlendPanel4.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel4.TabIndex = 8
        '
        'ctxtmnu_Rentals
        '
        Me.ctxtmnu_Rentals.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRentals_SelectAll, Me.mnuRentals_unSelectAll})
        '
        'mnuRentals_SelectAll
        '
        Me.mnuRentals_SelectAll.Index = 0
        Me.mnuRentals_SelectAll.Text = "Select All"
        '
        'mnuRentals_unSelectAll
        '
        Me.mnuRentals_unSelectAll.Index = 1
        Me.mnuRentals_unSelectAll.Text = "Un-Select All"
        '
        'chbFindRental
        '
        Me.chbFindRental.BackColor = System.Drawing.Color.Transparent
        Me.chbFindRental.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFindRental.Location = New System.Drawing.Point(224, 8)
        Me.chbFindRental.Name = "chbFindRental"
        Me.chbFindRental.Size = New System.Drawing.Size(144, 24)
        Me.chbFindRental.TabIndex = 13
        Me.chbFindRental.Text = "Find Rental By Tag No#"
        '
        'chbManageGenres
        '
        Me.chbManageGenres.BackColor = System.Drawing.Color.Transparent
        Me.chbManageGenres.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbManageGenres.Location = New System.Drawing.Point(224, 32)
        Me.chbManageGenres.Name = "chbManageGenres"
        Me.chbManageGenres.Size = New System.Drawing.Size(136, 24)
        Me.chbManageGenres.TabIndex = 12
        Me.chbManageGenres.Text = "Add/Remove Genre's"
        '
        'chbViewTransfers
        '
        Me.chbViewTransfers.BackColor = System.Drawing.Color.Transparent
        Me.chbViewTransfers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbViewTransfers.Location = New System.Drawing.Point(224, 80)
        Me.chbViewTransfers.Name = "chbViewTransfers"
        Me.chbViewTransfers.Size = New System.Drawing.Size(144, 24)
        Me.chbViewTransfers.TabIndex = 15
        Me.chbViewTransfers.Text = "View Rental Transfers"
        '
        'chbTransferRentals
        '
        Me.chbTransferRentals.BackColor = System.Drawing.Color.Transparent
        Me.chbTransferRentals.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTransferRentals.Location = New System.Drawing.Point(224, 56)
        Me.chbTransferRentals.Name = "chbTransferRentals"
        Me.chbTransferRentals.Size = New System.Drawing.Size(152, 24)
        Me.chbTransferRentals.TabIndex = 14
        Me.chbTransferRentals.Text = "Transfer Rentals to Stock"
        '
        'chbViewEditComingSoon
        '
        Me.chbViewEditComingSoon.BackColor = System.Drawing.Color.Transparent
        Me.chbViewEditComingSoon.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbViewEditComingSoon.Location = New System.Drawing.Point(224, 128)
        Me.chbViewEditComingSoon.Name = "chbViewEditComingSoon"
        Me.chbViewEditComingSoon.Size = New System.Drawing.Size(176, 24)
        Me.chbViewEditComingSoon.TabIndex = 9
        Me.chbViewEditComingSoon.Text = "View/Edit ""Coming Soon"" List"
        '
        'chbAddComingSoonTitles
        '
        Me.chbAddComingSoonTitles.BackColor = System.Drawing.Color.Transparent
        Me.chbAddComingSoonTitles.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbAddComingSoonTitles.Location = New System.Drawing.Point(224, 104)
        Me.chbAddComingSoonTitles.Name = "chbAddComingSoonTitles"
        Me.chbAddComingSoonTitles.Size = New System.Drawing.Size(152, 24)
        Me.chbAddComingSoonTitles.TabIndex = 8
        Me.chbAddComingSoonTitles.Text = "Add ""Coming Soon"" Titles"
        '
        'chbPlayTrailers
        '
        Me.chbPlayTrailers.BackColor = System.Drawing.Color.Transparent
        Me.chbPlayTrailers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPlayTrailers.Location = New System.Drawing.Point(224, 152)
        Me.chbPlayTrailers.Name = "chbPlayTrailers"
        Me.chbPlayTrailers.Size = New System.Drawing.Size(136, 24)
        Me.chbPlayTrailers.TabIndex = 11
        Me.chbPlayTrailers.Text = "Play Trailers"
        '
        'chbAutoMapTrailersnCovers
        '
        Me.chbAutoMapTrailersnCovers.BackColor = System.Drawing.Color.Transparent
        Me.chbAutoMapTrailersnCovers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbAutoMapTrailersnCovers.Location = New System.Drawing.Point(400, 8)
        Me.chbAutoMapTrailersnCovers.Name = "chbAutoMapTrailersnCovers"
        Me.chbAutoMapTrailersnCovers.Size = New System.Drawing.Size(160, 24)
        Me.chbAutoMapTrailersnCovers.TabIndex = 10
        Me.chbAutoMapTrailersnCovers.Text = "Auto-Map Trailers/Covers"
        '
        'chbCreateRenCat
        '
        Me.chbCreateRenCat.BackColor = System.Drawing.Color.Transparent
        Me.chbCreateRenCat.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreateRenCat.Location = New System.Drawing.Point(8, 80)
        Me.chbCreateRenCat.Name = "chbCreateRenCat"
        Me.chbCreateRenCat.Size = New System.Drawing.Size(152, 24)
        Me.chbCreateRenCat.TabIndex = 7
        Me.chbCreateRenCat.Text = "Create Rental Categories"
        Me.ToolTip1.SetToolTip(Me.chbCreateRenCat, "Allow this user to create rental categories.")
        '
        'chbRentalTypes
        '
        Me.chbRentalTypes.BackColor = System.Drawing.Color.Transparent
        Me.chbRentalTypes.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbRentalTypes.Location = New System.Drawing.Point(8, 56)
        Me.chbRentalTypes.Name = "chbRentalTypes"
        Me.chbRentalTypes.Size = New System.Drawing.Size(136, 24)
        Me.chbRentalTypes.TabIndex = 4
        Me.chbRentalTypes.Text = "Manage Rental Types"
        Me.ToolTip1.SetToolTip(Me.chbRentalTypes, "Allow the user to view/edit the rental types.")
        '
        'chbEditRental
        '
        Me.chbEditRental.BackColor = System.Drawing.Color.Transparent
        Me.chbEditRental.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditRental.Location = New System.Drawing.Point(8, 32)
        Me.chbEditRental.Name = "chbEditRental"
        Me.chbEditRental.Size = New System.Drawing.Size(120, 24)
        Me.chbEditRental.TabIndex = 1
        Me.chbEditRental.Text = "Edit Rentals"
        Me.ToolTip1.SetToolTip(Me.chbEditRental, "Allow this user to edit the rentals information.")
        '
        'chbMoveRenCat
        '
        Me.chbMoveRenCat.BackColor = System.Drawing.Color.Transparent
        Me.chbMoveRenCat.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbMoveRenCat.Location = New System.Drawing.Point(8, 128)
        Me.chbMoveRenCat.Name = "chbMoveRenCat"
        Me.chbMoveRenCat.Size = New System.Drawing.Size(200, 24)
        Me.chbMoveRenCat.TabIndex = 2
        Me.chbMoveRenCat.Text = "Move Rentals Between Categories"
        Me.ToolTip1.SetToolTip(Me.chbMoveRenCat, "Allow this user to move rentals between categories.")
        '
        'chbChangeTagNo
        '
        Me.chbChangeTagNo.BackColor = System.Drawing.Color.Transparent
        Me.chbChangeTagNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbChangeTagNo.Location = New System.Drawing.Point(8, 152)
        Me.chbChangeTagNo.Name = "chbChangeTagNo"
        Me.chbChangeTagNo.Size = New System.Drawing.Size(168, 24)
        Me.chbChangeTagNo.TabIndex = 3
        Me.chbChangeTagNo.Text = "Change Rental Tag Numbers"
        Me.ToolTip1.SetToolTip(Me.chbChangeTagNo, "Allow this user to change rental tag numbers.")
        '
        'chbCreateRental
        '
        Me.chbCreateRental.BackColor = System.Drawing.Color.Transparent
        Me.chbCreateRental.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreateRental.Location = New System.Drawing.Point(8, 8)
        Me.chbCreateRental.Name = "chbCreateRental"
        Me.chbCreateRental.Size = New System.Drawing.Size(120, 24)
        Me.chbCreateRental.TabIndex = 5
        Me.chbCreateRental.Text = "Create Rentals"
        Me.ToolTip1.SetToolTip(Me.chbCreateRental, "Allow this user to create rentals.")
        '
        'chbEditRenCat
        '
        Me.chbEditRenCat.BackColor = System.Drawing.Color.Transparent
        Me.chbEditRenCat.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditRenCat.Location = New System.Drawing.Point(8, 104)
        Me.chbEditRenCat.Name = "chbEditRenCat"
        Me.chbEditRenCat.Size = New System.Drawing.Size(152, 24)
        Me.chbEditRenCat.TabIndex = 6
        Me.chbEditRenCat.Text = "Edit Rental Categories"
        Me.ToolTip1.SetToolTip(Me.chbEditRenCat, "Allow this user to edit rental categories.")
        '
        'tabProducts
        '
        Me.tabProducts.Controls.Add(Me.BlendPanel9)
        Me.tabProducts.Location = New System.Drawing.Point(4, 25)
        Me.tabProducts.Name = "tabProducts"
        Me.tabProducts.Size = New System.Drawing.Size(568, 179)
        Me.tabProducts.TabIndex = 7
        Me.tabProducts.Text = "Products"
        '
        'BlendPanel9
        '
        Me.BlendPanel9.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel9.ContextMenu = Me.ctxtmnu_Products
        Me.BlendPanel9.Controls.Add(Me.chbAddSuppliers)
        Me.BlendPanel9.Controls.Add(Me.chbViewEditSuppliers)
        Me.BlendPanel9.Controls.Add(Me.chbManageProductTypes)
        Me.BlendPanel9.Controls.Add(Me.chbAddProducts)
        Me.BlendPanel9.Controls.Add(Me.chbViewEditProducts)
        Me.BlendPanel9.Controls.Add(Me.chbAdjustStockLevels)
        Me.BlendPanel9.Controls.Add(Me.chbReceiveStock)
        Me.BlendPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel9.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel9.Name = "BlendPanel9"
        Me.BlendPanel9.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel9.TabIndex = 1
        '
        'ctxtmnu_Products
        '
        Me.ctxtmnu_Products.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuProd_SelectAll, Me.mnuProd_unSelectAll})
        '
        'mnuProd_SelectAll
        '
        Me.mnuProd_SelectAll.Index = 0
        Me.mnuProd_SelectAll.Text = "Select All"
        '
        'mnuProd_unSelectAll
        '
        Me.mnuProd_unSelectAll.Index = 1
        Me.mnuProd_unSelectAll.Text = "Un-Select All"
        '
        'chbAddSuppliers
        '
        Me.chbAddSuppliers.BackColor = System.Drawing.Color.Transparent
        Me.chbAddSuppliers.Location = New System.Drawing.Point(8, 8)
        Me.chbAddSuppliers.Name = "chbAddSuppliers"
        Me.chbAddSuppliers.Size = New System.Drawing.Size(160, 24)
        Me.chbAddSuppliers.TabIndex = 0
        Me.chbAddSuppliers.Text = "Add Suppliers"
        '
        'chbViewEditSuppliers
        '
        Me.chbViewEditSuppliers.BackColor = System.Drawing.Color.Transparent
        Me.chbViewEditSuppliers.Location = New System.Drawing.Point(8, 32)
        Me.chbViewEditSuppliers.Name = "chbViewEditSuppliers"
        Me.chbViewEditSuppliers.Size = New System.Drawing.Size(160, 24)
        Me.chbViewEditSuppliers.TabIndex = 0
        Me.chbViewEditSuppliers.Text = "View/Edit Suppliers"
        '
        'chbManageProductTypes
        '
        Me.chbManageProductTypes.BackColor = System.Drawing.Color.Transparent
        Me.chbManageProductTypes.Location = New System.Drawing.Point(8, 56)
        Me.chbManageProductTypes.Name = "chbManageProductTypes"
        Me.chbManageProductTypes.Size = New System.Drawing.Size(168, 24)
        Me.chbManageProductTypes.TabIndex = 0
        Me.chbManageProductTypes.Text = "Add/Remove Product Types"
        '
        'chbAddProducts
        '
        Me.chbAddProducts.BackColor = System.Drawing.Color.Transparent
        Me.chbAddProducts.Location = New System.Drawing.Point(8, 80)
        Me.chbAddProducts.Name = "chbAddProducts"
        Me.chbAddProducts.Size = New System.Drawing.Size(152, 24)
        Me.chbAddProducts.TabIndex = 0
        Me.chbAddProducts.Text = "Add Products"
        '
        'chbViewEditProducts
        '
        Me.chbViewEditProducts.BackColor = System.Drawing.Color.Transparent
        Me.chbViewEditProducts.Location = New System.Drawing.Point(8, 104)
        Me.chbViewEditProducts.Name = "chbViewEditProducts"
        Me.chbViewEditProducts.Size = New System.Drawing.Size(152, 24)
        Me.chbViewEditProducts.TabIndex = 0
        Me.chbViewEditProducts.Text = "View/Edit Products"
        '
        'chbAdjustStockLevels
        '
        Me.chbAdjustStockLevels.BackColor = System.Drawing.Color.Transparent
        Me.chbAdjustStockLevels.Location = New System.Drawing.Point(8, 128)
        Me.chbAdjustStockLevels.Name = "chbAdjustStockLevels"
        Me.chbAdjustStockLevels.Size = New System.Drawing.Size(152, 24)
        Me.chbAdjustStockLevels.TabIndex = 0
        Me.chbAdjustStockLevels.Text = "Adjust Stock Levels"
        '
        'chbReceiveStock
        '
        Me.chbReceiveStock.BackColor = System.Drawing.Color.Transparent
        Me.chbReceiveStock.Location = New System.Drawing.Point(8, 152)
        Me.chbReceiveStock.Name = "chbReceiveStock"
        Me.chbReceiveStock.Size = New System.Drawing.Size(152, 24)
        Me.chbReceiveStock.TabIndex = 0
        Me.chbReceiveStock.Text = "Receive Stock"
        '
        'tabTransactions
        '
        Me.tabTransactions.Controls.Add(Me.BlendPanel5)
        Me.tabTransactions.Location = New System.Drawing.Point(4, 25)
        Me.tabTransactions.Name = "tabTransactions"
        Me.tabTransactions.Size = New System.Drawing.Size(568, 179)
        Me.tabTransactions.TabIndex = 3
        Me.tabTransactions.Text = "Transactions"
        '
        'BlendPanel5
        '
        Me.BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel5.ContextMenu = Me.ctxtmnu_Trans
        Me.BlendPanel5.Controls.Add(Me.chbPrintReceipts)
        Me.BlendPanel5.Controls.Add(Me.chbNewSale)
        Me.BlendPanel5.Controls.Add(Me.chbVoidSale)
        Me.BlendPanel5.Controls.Add(Me.chbNewRenTrans)
        Me.BlendPanel5.Controls.Add(Me.chbFastReturns)
        Me.BlendPanel5.Controls.Add(Me.chbCustReturns)
        Me.BlendPanel5.Controls.Add(Me.chbBulkReturns)
        Me.BlendPanel5.Controls.Add(Me.chbEditReservation)
        Me.BlendPanel5.Controls.Add(Me.chbNewReservation)
        Me.BlendPanel5.Controls.Add(Me.chbVoidRenTrans)
        Me.BlendPanel5.Controls.Add(Me.chbUnreturnRental)
        Me.BlendPanel5.Controls.Add(Me.chbSwopRentalItem)
        Me.BlendPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel5.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel5.Name = "BlendPanel5"
        Me.BlendPanel5.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel5.TabIndex = 12
        '
        'ctxtmnu_Trans
        '
        Me.ctxtmnu_Trans.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTrans_SelectAll, Me.mnuTrans_unSelectAll})
        '
        'mnuTrans_SelectAll
        '
        Me.mnuTrans_SelectAll.Index = 0
        Me.mnuTrans_SelectAll.Text = "Select All"
        '
        'mnuTrans_unSelectAll
        '
        Me.mnuTrans_unSelectAll.Index = 1
        Me.mnuTrans_unSelectAll.Text = "Un-Select All"
        '
        'chbPrintReceipts
        '
        Me.chbPrintReceipts.BackColor = System.Drawing.Color.Transparent
        Me.chbPrintReceipts.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPrintReceipts.Location = New System.Drawing.Point(160, 56)
        Me.chbPrintReceipts.Name = "chbPrintReceipts"
        Me.chbPrintReceipts.Size = New System.Drawing.Size(112, 24)
        Me.chbPrintReceipts.TabIndex = 14
        Me.chbPrintReceipts.Text = "Print Receipts"
        '
        'chbNewSale
        '
        Me.chbNewSale.BackColor = System.Drawing.Color.Transparent
        Me.chbNewSale.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbNewSale.Location = New System.Drawing.Point(160, 80)
        Me.chbNewSale.Name = "chbNewSale"
        Me.chbNewSale.Size = New System.Drawing.Size(136, 24)
        Me.chbNewSale.TabIndex = 12
        Me.chbNewSale.Text = "New Sale Transaction"
        '
        'chbVoidSale
        '
        Me.chbVoidSale.BackColor = System.Drawing.Color.Transparent
        Me.chbVoidSale.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbVoidSale.Location = New System.Drawing.Point(160, 104)
        Me.chbVoidSale.Name = "chbVoidSale"
        Me.chbVoidSale.Size = New System.Drawing.Size(152, 24)
        Me.chbVoidSale.TabIndex = 13
        Me.chbVoidSale.Text = "Void Sale Transactions"
        '
        'chbNewRenTrans
        '
        Me.chbNewRenTrans.BackColor = System.Drawing.Color.Transparent
        Me.chbNewRenTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbNewRenTrans.Location = New System.Drawing.Point(8, 8)
        Me.chbNewRenTrans.Name = "chbNewRenTrans"
        Me.chbNewRenTrans.Size = New System.Drawing.Size(144, 24)
        Me.chbNewRenTrans.TabIndex = 7
        Me.chbNewRenTrans.Text = "New Rental Transaction"
        Me.ToolTip1.SetToolTip(Me.chbNewRenTrans, "Allow this user to create a new rental transaction.")
        '
        'chbFastReturns
        '
        Me.chbFastReturns.BackColor = System.Drawing.Color.Transparent
        Me.chbFastReturns.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFastReturns.Location = New System.Drawing.Point(8, 80)
        Me.chbFastReturns.Name = "chbFastReturns"
        Me.chbFastReturns.Size = New System.Drawing.Size(96, 24)
        Me.chbFastReturns.TabIndex = 9
        Me.chbFastReturns.Text = "Fast Returns"
        Me.ToolTip1.SetToolTip(Me.chbFastReturns, "Allow this user to perform fast returns.")
        '
        'chbCustReturns
        '
        Me.chbCustReturns.BackColor = System.Drawing.Color.Transparent
        Me.chbCustReturns.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCustReturns.Location = New System.Drawing.Point(8, 128)
        Me.chbCustReturns.Name = "chbCustReturns"
        Me.chbCustReturns.Size = New System.Drawing.Size(120, 24)
        Me.chbCustReturns.TabIndex = 11
        Me.chbCustReturns.Text = "Customer Returns"
        Me.ToolTip1.SetToolTip(Me.chbCustReturns, "Allow this user to perform customer returns.")
        '
        'chbBulkReturns
        '
        Me.chbBulkReturns.BackColor = System.Drawing.Color.Transparent
        Me.chbBulkReturns.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbBulkReturns.Location = New System.Drawing.Point(8, 104)
        Me.chbBulkReturns.Name = "chbBulkReturns"
        Me.chbBulkReturns.Size = New System.Drawing.Size(88, 24)
        Me.chbBulkReturns.TabIndex = 10
        Me.chbBulkReturns.Text = "Bulk Returns"
        Me.ToolTip1.SetToolTip(Me.chbBulkReturns, "Allow this user to perform bulk returns.")
        '
        'chbEditReservation
        '
        Me.chbEditReservation.BackColor = System.Drawing.Color.Transparent
        Me.chbEditReservation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditReservation.Location = New System.Drawing.Point(160, 32)
        Me.chbEditReservation.Name = "chbEditReservation"
        Me.chbEditReservation.Size = New System.Drawing.Size(112, 24)
        Me.chbEditReservation.TabIndex = 6
        Me.chbEditReservation.Text = "Edit Reservations"
        Me.ToolTip1.SetToolTip(Me.chbEditReservation, "Allow this user to edit reservations.")
        '
        'chbNewReservation
        '
        Me.chbNewReservation.BackColor = System.Drawing.Color.Transparent
        Me.chbNewReservation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbNewReservation.Location = New System.Drawing.Point(160, 8)
        Me.chbNewReservation.Name = "chbNewReservation"
        Me.chbNewReservation.Size = New System.Drawing.Size(112, 24)
        Me.chbNewReservation.TabIndex = 2
        Me.chbNewReservation.Text = "New Reservations"
        Me.ToolTip1.SetToolTip(Me.chbNewReservation, "Allow this user to create reservations.")
        '
        'chbVoidRenTrans
        '
        Me.chbVoidRenTrans.BackColor = System.Drawing.Color.Transparent
        Me.chbVoidRenTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbVoidRenTrans.Location = New System.Drawing.Point(8, 32)
        Me.chbVoidRenTrans.Name = "chbVoidRenTrans"
        Me.chbVoidRenTrans.Size = New System.Drawing.Size(144, 24)
        Me.chbVoidRenTrans.TabIndex = 5
        Me.chbVoidRenTrans.Text = "Void Rental Transaction"
        Me.ToolTip1.SetToolTip(Me.chbVoidRenTrans, "Allow this user to void a rental transaction.")
        '
        'chbUnreturnRental
        '
        Me.chbUnreturnRental.BackColor = System.Drawing.Color.Transparent
        Me.chbUnreturnRental.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbUnreturnRental.Location = New System.Drawing.Point(8, 152)
        Me.chbUnreturnRental.Name = "chbUnreturnRental"
        Me.chbUnreturnRental.Size = New System.Drawing.Size(120, 24)
        Me.chbUnreturnRental.TabIndex = 4
        Me.chbUnreturnRental.Text = "Un-return Rentals"
        Me.ToolTip1.SetToolTip(Me.chbUnreturnRental, "Allow this user to un-return a rented item.")
        '
        'chbSwopRentalItem
        '
        Me.chbSwopRentalItem.BackColor = System.Drawing.Color.Transparent
        Me.chbSwopRentalItem.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSwopRentalItem.Location = New System.Drawing.Point(8, 56)
        Me.chbSwopRentalItem.Name = "chbSwopRentalItem"
        Me.chbSwopRentalItem.Size = New System.Drawing.Size(112, 24)
        Me.chbSwopRentalItem.TabIndex = 8
        Me.chbSwopRentalItem.Text = "Swop Rental Item"
        Me.ToolTip1.SetToolTip(Me.chbSwopRentalItem, "Allow this user to swop a rented item with one of the same rental category.")
        '
        'tabTools
        '
        Me.tabTools.Controls.Add(Me.BlendPanel6)
        Me.tabTools.Location = New System.Drawing.Point(4, 25)
        Me.tabTools.Name = "tabTools"
        Me.tabTools.Size = New System.Drawing.Size(568, 179)
        Me.tabTools.TabIndex = 4
        Me.tabTools.Text = "Tools"
        '
        'BlendPanel6
        '
        Me.BlendPanel6.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel6.ContextMenu = Me.ctxtmnu_Tools
        Me.BlendPanel6.Controls.Add(Me.chbSendSMS)
        Me.BlendPanel6.Controls.Add(Me.chbReadSMS)
        Me.BlendPanel6.Controls.Add(Me.chbCreateSMSTemplates)
        Me.BlendPanel6.Controls.Add(Me.chbVjErrViewer)
        Me.BlendPanel6.Controls.Add(Me.chbPrintBClbls)
        Me.BlendPanel6.Controls.Add(Me.chbOptions)
        Me.BlendPanel6.Controls.Add(Me.chbCreatePromo)
        Me.BlendPanel6.Controls.Add(Me.chbEditPromo)
        Me.BlendPanel6.Controls.Add(Me.chbCreateUsers)
        Me.BlendPanel6.Controls.Add(Me.chbEditUsers)
        Me.BlendPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel6.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel6.Name = "BlendPanel6"
        Me.BlendPanel6.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel6.TabIndex = 9
        '
        'ctxtmnu_Tools
        '
        Me.ctxtmnu_Tools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTools_SelectAll, Me.mnuTools_unSelectAll})
        '
        'mnuTools_SelectAll
        '
        Me.mnuTools_SelectAll.Index = 0
        Me.mnuTools_SelectAll.Text = "Select All"
        '
        'mnuTools_unSelectAll
        '
        Me.mnuTools_unSelectAll.Index = 1
        Me.mnuTools_unSelectAll.Text = "Un-Select All"
        '
        'chbSendSMS
        '
        Me.chbSendSMS.BackColor = System.Drawing.Color.Transparent
        Me.chbSendSMS.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSendSMS.Location = New System.Drawing.Point(168, 8)
        Me.chbSendSMS.Name = "chbSendSMS"
        Me.chbSendSMS.Size = New System.Drawing.Size(120, 24)
        Me.chbSendSMS.TabIndex = 11
        Me.chbSendSMS.Text = "Send SMS messages"
        Me.ToolTip1.SetToolTip(Me.chbSendSMS, "Allow this user to create and send sms messages")
        '
        'chbReadSMS
        '
        Me.chbReadSMS.BackColor = System.Drawing.Color.Transparent
        Me.chbReadSMS.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbReadSMS.Location = New System.Drawing.Point(168, 32)
        Me.chbReadSMS.Name = "chbReadSMS"
        Me.chbReadSMS.Size = New System.Drawing.Size(216, 24)
        Me.chbReadSMS.TabIndex = 10
        Me.chbReadSMS.Text = "View/Read incoming SMS messages"
        Me.ToolTip1.SetToolTip(Me.chbReadSMS, "Allow this user to read incoming sms messages")
        '
        'chbCreateSMSTemplates
        '
        Me.chbCreateSMSTemplates.BackColor = System.Drawing.Color.Transparent
        Me.chbCreateSMSTemplates.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreateSMSTemplates.Location = New System.Drawing.Point(168, 56)
        Me.chbCreateSMSTemplates.Name = "chbCreateSMSTemplates"
        Me.chbCreateSMSTemplates.Size = New System.Drawing.Size(144, 24)
        Me.chbCreateSMSTemplates.TabIndex = 9
        Me.chbCreateSMSTemplates.Text = "Create SMS Templates"
        Me.ToolTip1.SetToolTip(Me.chbCreateSMSTemplates, "Allow this user to create sms templates")
        '
        'chbVjErrViewer
        '
        Me.chbVjErrViewer.BackColor = System.Drawing.Color.Transparent
        Me.chbVjErrViewer.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbVjErrViewer.Location = New System.Drawing.Point(8, 152)
        Me.chbVjErrViewer.Name = "chbVjErrViewer"
        Me.chbVjErrViewer.Size = New System.Drawing.Size(160, 24)
        Me.chbVjErrViewer.TabIndex = 8
        Me.chbVjErrViewer.Text = "Video Junky Error Viewer"
        '
        'chbPrintBClbls
        '
        Me.chbPrintBClbls.BackColor = System.Drawing.Color.Transparent
        Me.chbPrintBClbls.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPrintBClbls.Location = New System.Drawing.Point(8, 32)
        Me.chbPrintBClbls.Name = "chbPrintBClbls"
        Me.chbPrintBClbls.Size = New System.Drawing.Size(128, 24)
        Me.chbPrintBClbls.TabIndex = 7
        Me.chbPrintBClbls.Text = "Print Barcode Labels"
        '
        'chbOptions
        '
        Me.chbOptions.BackColor = System.Drawing.Color.Transparent
        Me.chbOptions.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbOptions.Location = New System.Drawing.Point(8, 8)
        Me.chbOptions.Name = "chbOptions"
        Me.chbOptions.Size = New System.Drawing.Size(120, 24)
        Me.chbOptions.TabIndex = 5
        Me.chbOptions.Text = "Options"
        Me.ToolTip1.SetToolTip(Me.chbOptions, "Allow this user to change application settings.")
        '
        'chbCreatePromo
        '
        Me.chbCreatePromo.BackColor = System.Drawing.Color.Transparent
        Me.chbCreatePromo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreatePromo.Location = New System.Drawing.Point(8, 56)
        Me.chbCreatePromo.Name = "chbCreatePromo"
        Me.chbCreatePromo.Size = New System.Drawing.Size(128, 24)
        Me.chbCreatePromo.TabIndex = 6
        Me.chbCreatePromo.Text = "Create Promotions"
        Me.ToolTip1.SetToolTip(Me.chbCreatePromo, "Allow this user to create promotions/specials.")
        '
        'chbEditPromo
        '
        Me.chbEditPromo.BackColor = System.Drawing.Color.Transparent
        Me.chbEditPromo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditPromo.Location = New System.Drawing.Point(8, 80)
        Me.chbEditPromo.Name = "chbEditPromo"
        Me.chbEditPromo.Size = New System.Drawing.Size(128, 24)
        Me.chbEditPromo.TabIndex = 4
        Me.chbEditPromo.Text = "Edit Promotions"
        Me.ToolTip1.SetToolTip(Me.chbEditPromo, "Allow this user to edit promotions/specials.")
        '
        'chbCreateUsers
        '
        Me.chbCreateUsers.BackColor = System.Drawing.Color.Transparent
        Me.chbCreateUsers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCreateUsers.Location = New System.Drawing.Point(8, 104)
        Me.chbCreateUsers.Name = "chbCreateUsers"
        Me.chbCreateUsers.Size = New System.Drawing.Size(128, 24)
        Me.chbCreateUsers.TabIndex = 2
        Me.chbCreateUsers.Text = "Create Users"
        Me.ToolTip1.SetToolTip(Me.chbCreateUsers, "Allow this user to create users.")
        '
        'chbEditUsers
        '
        Me.chbEditUsers.BackColor = System.Drawing.Color.Transparent
        Me.chbEditUsers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEditUsers.Location = New System.Drawing.Point(8, 128)
        Me.chbEditUsers.Name = "chbEditUsers"
        Me.chbEditUsers.Size = New System.Drawing.Size(128, 24)
        Me.chbEditUsers.TabIndex = 3
        Me.chbEditUsers.Text = "Edit User Details"
        Me.ToolTip1.SetToolTip(Me.chbEditUsers, "Allow this user to edit user details.")
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.BlendPanel7)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 25)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(568, 179)
        Me.tabDatabase.TabIndex = 5
        Me.tabDatabase.Text = "Database"
        '
        'BlendPanel7
        '
        Me.BlendPanel7.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel7.ContextMenu = Me.ctxtmnu_DB
        Me.BlendPanel7.Controls.Add(Me.chbBackupDB)
        Me.BlendPanel7.Controls.Add(Me.chbRestoreDB)
        Me.BlendPanel7.Controls.Add(Me.chbCompact)
        Me.BlendPanel7.Controls.Add(Me.chbChangeDBPWds)
        Me.BlendPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel7.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel7.Name = "BlendPanel7"
        Me.BlendPanel7.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel7.TabIndex = 10
        '
        'ctxtmnu_DB
        '
        Me.ctxtmnu_DB.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDB_SelectAll, Me.mnuDB_unSelectAll})
        '
        'mnuDB_SelectAll
        '
        Me.mnuDB_SelectAll.Index = 0
        Me.mnuDB_SelectAll.Text = "Select All"
        '
        'mnuDB_unSelectAll
        '
        Me.mnuDB_unSelectAll.Index = 1
        Me.mnuDB_unSelectAll.Text = "Un-Select All"
        '
        'chbBackupDB
        '
        Me.chbBackupDB.BackColor = System.Drawing.Color.Transparent
        Me.chbBackupDB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbBackupDB.Location = New System.Drawing.Point(8, 8)
        Me.chbBackupDB.Name = "chbBackupDB"
        Me.chbBackupDB.Size = New System.Drawing.Size(128, 24)
        Me.chbBackupDB.TabIndex = 8
        Me.chbBackupDB.Text = "Backup Database"
        Me.ToolTip1.SetToolTip(Me.chbBackupDB, "Allow this user to create backups.")
        '
        'chbRestoreDB
        '
        Me.chbRestoreDB.BackColor = System.Drawing.Color.Transparent
        Me.chbRestoreDB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbRestoreDB.Location = New System.Drawing.Point(8, 32)
        Me.chbRestoreDB.Name = "chbRestoreDB"
        Me.chbRestoreDB.Size = New System.Drawing.Size(128, 24)
        Me.chbRestoreDB.TabIndex = 9
        Me.chbRestoreDB.Text = "Restore Database"
        Me.ToolTip1.SetToolTip(Me.chbRestoreDB, "Allow this user to restore the database with previous backups.")
        '
        'chbCompact
        '
        Me.chbCompact.BackColor = System.Drawing.Color.Transparent
        Me.chbCompact.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCompact.Location = New System.Drawing.Point(8, 56)
        Me.chbCompact.Name = "chbCompact"
        Me.chbCompact.Size = New System.Drawing.Size(176, 24)
        Me.chbCompact.TabIndex = 6
        Me.chbCompact.Text = "Compact And Repair Database"
        Me.ToolTip1.SetToolTip(Me.chbCompact, "Allow this user to compact and repair the database. ")
        '
        'chbChangeDBPWds
        '
        Me.chbChangeDBPWds.BackColor = System.Drawing.Color.Transparent
        Me.chbChangeDBPWds.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbChangeDBPWds.Location = New System.Drawing.Point(8, 80)
        Me.chbChangeDBPWds.Name = "chbChangeDBPWds"
        Me.chbChangeDBPWds.Size = New System.Drawing.Size(176, 24)
        Me.chbChangeDBPWds.TabIndex = 7
        Me.chbChangeDBPWds.Text = "Change Database Password"
        Me.ToolTip1.SetToolTip(Me.chbChangeDBPWds, "All this user to change the database passwords.")
        '
        'tabReports
        '
        Me.tabReports.Controls.Add(Me.BlendPanel8)
        Me.tabReports.Location = New System.Drawing.Point(4, 25)
        Me.tabReports.Name = "tabReports"
        Me.tabReports.Size = New System.Drawing.Size(568, 179)
        Me.tabReports.TabIndex = 6
        Me.tabReports.Text = "Reports"
        '
        'BlendPanel8
        '
        Me.BlendPanel8.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel8.ContextMenu = Me.ctxtmnu_Reports
        Me.BlendPanel8.Controls.Add(Me.chbRevenue)
        Me.BlendPanel8.Controls.Add(Me.chbTrans)
        Me.BlendPanel8.Controls.Add(Me.chbReserve)
        Me.BlendPanel8.Controls.Add(Me.chbCust)
        Me.BlendPanel8.Controls.Add(Me.chbRentals)
        Me.BlendPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel8.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel8.Name = "BlendPanel8"
        Me.BlendPanel8.Size = New System.Drawing.Size(568, 179)
        Me.BlendPanel8.TabIndex = 14
        '
        'ctxtmnu_Reports
        '
        Me.ctxtmnu_Reports.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReports_SelectAll, Me.mnuReports_unSelectAll})
        '
        'mnuReports_SelectAll
        '
        Me.mnuReports_SelectAll.Index = 0
        Me.mnuReports_SelectAll.Text = "Select All"
        '
        'mnuReports_unSelectAll
        '
        Me.mnuReports_unSelectAll.Index = 1
        Me.mnuReports_unSelectAll.Text = "Un-Select All"
        '
        'chbRevenue
        '
        Me.chbRevenue.BackColor = System.Drawing.Color.Transparent
        Me.chbRevenue.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbRevenue.Location = New System.Drawing.Point(8, 104)
        Me.chbRevenue.Name = "chbRevenue"
        Me.chbRevenue.Size = New System.Drawing.Size(128, 24)
        Me.chbRevenue.TabIndex = 13
        Me.chbRevenue.Text = "Revenue Reports"
        Me.ToolTip1.SetToolTip(Me.chbRevenue, "Allow this user view revenue reports.")
        '
        'chbTrans
        '
        Me.chbTrans.BackColor = System.Drawing.Color.Transparent
        Me.chbTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTrans.Location = New System.Drawing.Point(8, 80)
        Me.chbTrans.Name = "chbTrans"
        Me.chbTrans.Size = New System.Drawing.Size(128, 24)
        Me.chbTrans.TabIndex = 12
        Me.chbTrans.Text = "Transaction Reports"
        Me.ToolTip1.SetToolTip(Me.chbTrans, "Allow this user to view reports on transactions.")
        '
        'chbReserve
        '
        Me.chbReserve.BackColor = System.Drawing.Color.Transparent
        Me.chbReserve.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbReserve.Location = New System.Drawing.Point(8, 56)
        Me.chbReserve.Name = "chbReserve"
        Me.chbReserve.Size = New System.Drawing.Size(128, 24)
        Me.chbReserve.TabIndex = 11
        Me.chbReserve.Text = "Reservation Reports"
        Me.ToolTip1.SetToolTip(Me.chbReserve, "Allow this user view reports on reservations.")
        '
        'chbCust
        '
        Me.chbCust.BackColor = System.Drawing.Color.Transparent
        Me.chbCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCust.Location = New System.Drawing.Point(8, 8)
        Me.chbCust.Name = "chbCust"
        Me.chbCust.Size = New System.Drawing.Size(128, 24)
        Me.chbCust.TabIndex = 9
        Me.chbCust.Text = "Customer Reports"
        Me.ToolTip1.SetToolTip(Me.chbCust, "Allow this user to view customer reports.")
        '
        'chbRentals
        '
        Me.chbRentals.BackColor = System.Drawing.Color.Transparent
        Me.chbRentals.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbRentals.Location = New System.Drawing.Point(8, 32)
        Me.chbRentals.Name = "chbRentals"
        Me.chbRentals.Size = New System.Drawing.Size(128, 24)
        Me.chbRentals.TabIndex = 10
        Me.chbRentals.Text = "Rental Reports"
        Me.ToolTip1.SetToolTip(Me.chbRentals, "Allow this user to view rental reports.")
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Location = New System.Drawing.Point(472, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(128, 120)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Photo"
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(8, 16)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(112, 96)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 11
        Me.picCustPhoto.TabStop = False
        '
        'ImgVJUser
        '
        Me.ImgVJUser.Image = CType(resources.GetObject("ImgVJUser.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmUsers_EditUserInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(608, 422)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Edit_Users.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUsers_EditUserInfo"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit User Information"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpUserDetails.ResumeLayout(False)
        Me.grpPermissions.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.tabCustomers.ResumeLayout(False)
        Me.BlendPanel3.ResumeLayout(False)
        Me.tabRentalItems.ResumeLayout(False)
        Me.BlendPanel4.ResumeLayout(False)
        Me.tabProducts.ResumeLayout(False)
        Me.BlendPanel9.ResumeLayout(False)
        Me.tabTransactions.ResumeLayout(False)
        Me.BlendPanel5.ResumeLayout(False)
        Me.tabTools.ResumeLayout(False)
        Me.BlendPanel6.ResumeLayout(False)
        Me.tabDatabase.ResumeLayout(False)
        Me.BlendPanel7.ResumeLayout(False)
        Me.tabReports.ResumeLayout(False)
        Me.BlendPanel8.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
