Partial Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Trans_NewRentout))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpReturnOptions = New NETXP.Controls.XPGroupBox
        Me.tbxPrice = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpReturnDate = New System.Windows.Forms.DateTimePicker
        Me.lblRentalDays = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chbPrintReceipt = New System.Windows.Forms.CheckBox
        Me.grpTender = New NETXP.Controls.XPGroupBox
        Me.tbxChange = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbxTender = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.rdoPayOnReturn = New System.Windows.Forms.RadioButton
        Me.rdoPayNow = New System.Windows.Forms.RadioButton
        Me.cmdProcess = New VbPowerPack.ImageButton
        Me.grpTotals = New NETXP.Controls.XPGroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblNewBal = New System.Windows.Forms.Label
        Me.tbxNewBal = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSubTotal = New System.Windows.Forms.Label
        Me.lblTaxValue = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSurname = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblIDNumber = New System.Windows.Forms.Label
        Me.lblCellNumber = New System.Windows.Forms.Label
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblCustType = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.lblDiscount = New System.Windows.Forms.Label
        Me.lblDisc = New System.Windows.Forms.Label
        Me.cmdbarTools = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdEditCust = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPayContract = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddItem2 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdViewFines = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdPayFines = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep6 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdnew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep7 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.lstviewRentals = New System.Windows.Forms.ListView
        Me.colmItemType = New System.Windows.Forms.ColumnHeader
        Me.colmTagNo = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmUnitPrice = New System.Windows.Forms.ColumnHeader
        Me.colmDays = New System.Windows.Forms.ColumnHeader
        Me.colmLineCost = New System.Windows.Forms.ColumnHeader
        Me.colmReturnDate = New System.Windows.Forms.ColumnHeader
        Me.cntxtMnuGrid = New System.Windows.Forms.ContextMenu
        Me.mnuAddItem = New System.Windows.Forms.MenuItem
        Me.mnuRemoveItem = New System.Windows.Forms.MenuItem
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmdAddItem = New NETXP.Controls.XPButton
        Me.cmdCancel2 = New NETXP.Controls.XPButton
        Me.grpEnterTagNo = New NETXP.Controls.XPGroupBox
        Me.tbxTagNo = New System.Windows.Forms.TextBox
        Me.cmdFindnAdd = New VbPowerPack.ImageButton
        Me.grpCurrBalance = New NETXP.Controls.XPGroupBox
        Me.lblCurrBalance = New System.Windows.Forms.Label
        Me.grpPassword = New NETXP.Controls.XPGroupBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.grpCurrentRentals = New NETXP.Controls.XPGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblCurrRentals = New System.Windows.Forms.Label
        Me.lblDueNow = New System.Windows.Forms.Label
        Me.grpPaymentType = New NETXP.Controls.XPGroupBox
        Me.rdoCash = New System.Windows.Forms.RadioButton
        Me.rdoContract = New System.Windows.Forms.RadioButton
        Me.rdoCreditCard = New System.Windows.Forms.RadioButton
        Me.rdoOther = New System.Windows.Forms.RadioButton
        Me.grpReturnRemarks = New NETXP.Controls.XPGroupBox
        Me.tbxReturnRemarks = New System.Windows.Forms.TextBox
        Me.grpContractCust = New NETXP.Controls.XPGroupBox
        Me.lblContractCust = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblContractPlan = New System.Windows.Forms.Label
        Me.cmdViewAuthRenters = New VbPowerPack.ImageButton
        Me.lstviewAuth_Renters = New System.Windows.Forms.ListView
        Me.colmName = New System.Windows.Forms.ColumnHeader
        Me.colmSurname = New System.Windows.Forms.ColumnHeader
        Me.colmCell = New System.Windows.Forms.ColumnHeader
        Me.colmPG = New System.Windows.Forms.ColumnHeader
        Me.imgList_Customers = New System.Windows.Forms.ImageList(Me.components)
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDA_BookingCheck = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.printDoc_ViewFines = New System.Drawing.Printing.PrintDocument
        Me.imgCust = New System.Windows.Forms.ImageList(Me.components)
        Me.timer_Balance = New System.Windows.Forms.Timer(Me.components)
        Me.ImgViewAuthRenters = New NETXP.Components.ImageStore(Me.components)
        Me.ImgCloseAuthRenters = New NETXP.Components.ImageStore(Me.components)
        Me.timer_RentalsDueNow = New System.Windows.Forms.Timer(Me.components)
        Me.printDoc_Receipt = New System.Drawing.Printing.PrintDocument
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        Me.grpReturnOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpTender.SuspendLayout()
        Me.grpTotals.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        CType(Me.cmdbarTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEnterTagNo.SuspendLayout()
        Me.grpCurrBalance.SuspendLayout()
        Me.grpPassword.SuspendLayout()
        Me.grpCurrentRentals.SuspendLayout()
        Me.grpPaymentType.SuspendLayout()
        Me.grpReturnRemarks.SuspendLayout()
        Me.grpContractCust.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpReturnOptions)
        Me.BlendPanel1.Controls.Add(Me.Panel1)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.cmdbarTools)
        Me.BlendPanel1.Controls.Add(Me.lstviewRentals)
        Me.BlendPanel1.Controls.Add(Me.Label9)
        Me.BlendPanel1.Controls.Add(Me.cmdAddItem)
        Me.BlendPanel1.Controls.Add(Me.cmdCancel2)
        Me.BlendPanel1.Controls.Add(Me.grpEnterTagNo)
        Me.BlendPanel1.Controls.Add(Me.grpCurrBalance)
        Me.BlendPanel1.Controls.Add(Me.grpPassword)
        Me.BlendPanel1.Controls.Add(Me.grpCurrentRentals)
        Me.BlendPanel1.Controls.Add(Me.grpPaymentType)
        Me.BlendPanel1.Controls.Add(Me.grpReturnRemarks)
        Me.BlendPanel1.Controls.Add(Me.grpContractCust)
        Me.BlendPanel1.Controls.Add(Me.cmdViewAuthRenters)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(848, 504)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpReturnOptions
        '
        Me.grpReturnOptions.BackColor = System.Drawing.SystemColors.Control
        Me.grpReturnOptions.Controls.Add(Me.tbxPrice)
        Me.grpReturnOptions.Controls.Add(Me.Label2)
        Me.grpReturnOptions.Controls.Add(Me.dtpReturnDate)
        Me.grpReturnOptions.Controls.Add(Me.lblRentalDays)
        Me.grpReturnOptions.Controls.Add(Me.Label8)
        Me.grpReturnOptions.Controls.Add(Me.Label16)
        Me.grpReturnOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpReturnOptions.Location = New System.Drawing.Point(488, 40)
        Me.grpReturnOptions.Name = "grpReturnOptions"
        Me.grpReturnOptions.Size = New System.Drawing.Size(264, 88)
        Me.grpReturnOptions.TabIndex = 3
        Me.grpReturnOptions.TabStop = False
        Me.grpReturnOptions.Text = "Rental Options"
        '
        'tbxPrice
        '
        Me.tbxPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPrice.Location = New System.Drawing.Point(80, 56)
        Me.tbxPrice.Name = "tbxPrice"
        Me.tbxPrice.Size = New System.Drawing.Size(72, 23)
        Me.tbxPrice.TabIndex = 20
        Me.tbxPrice.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Return Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpReturnDate
        '
        Me.dtpReturnDate.CustomFormat = "dd MMMM yyyy"
        Me.dtpReturnDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReturnDate.Location = New System.Drawing.Point(80, 24)
        Me.dtpReturnDate.Name = "dtpReturnDate"
        Me.dtpReturnDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpReturnDate.TabIndex = 19
        '
        'lblRentalDays
        '
        Me.lblRentalDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRentalDays.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRentalDays.ForeColor = System.Drawing.Color.Black
        Me.lblRentalDays.Location = New System.Drawing.Point(200, 56)
        Me.lblRentalDays.Name = "lblRentalDays"
        Me.lblRentalDays.Size = New System.Drawing.Size(32, 23)
        Me.lblRentalDays.TabIndex = 1
        Me.lblRentalDays.Text = "0"
        Me.lblRentalDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(160, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 23)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Rental Days"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(8, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Rental Price"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chbPrintReceipt)
        Me.Panel1.Controls.Add(Me.grpTender)
        Me.Panel1.Controls.Add(Me.cmdProcess)
        Me.Panel1.Controls.Add(Me.grpTotals)
        Me.Panel1.Location = New System.Drawing.Point(320, 296)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(528, 184)
        Me.Panel1.TabIndex = 17
        '
        'chbPrintReceipt
        '
        Me.chbPrintReceipt.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPrintReceipt.ForeColor = System.Drawing.Color.White
        Me.chbPrintReceipt.Location = New System.Drawing.Point(192, 128)
        Me.chbPrintReceipt.Name = "chbPrintReceipt"
        Me.chbPrintReceipt.Size = New System.Drawing.Size(112, 24)
        Me.chbPrintReceipt.TabIndex = 4
        Me.chbPrintReceipt.Text = "Print Receipt"
        '
        'grpTender
        '
        Me.grpTender.BackColor = System.Drawing.SystemColors.Control
        Me.grpTender.Controls.Add(Me.tbxChange)
        Me.grpTender.Controls.Add(Me.Label15)
        Me.grpTender.Controls.Add(Me.tbxTender)
        Me.grpTender.Controls.Add(Me.Label14)
        Me.grpTender.Controls.Add(Me.rdoPayOnReturn)
        Me.grpTender.Controls.Add(Me.rdoPayNow)
        Me.grpTender.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTender.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTender.ForeColor = System.Drawing.Color.Black
        Me.grpTender.Location = New System.Drawing.Point(192, 8)
        Me.grpTender.Name = "grpTender"
        Me.grpTender.Size = New System.Drawing.Size(184, 112)
        Me.grpTender.TabIndex = 3
        Me.grpTender.TabStop = False
        Me.grpTender.Text = "Payment"
        '
        'tbxChange
        '
        Me.tbxChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxChange.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxChange.ForeColor = System.Drawing.Color.Black
        Me.tbxChange.Location = New System.Drawing.Point(72, 80)
        Me.tbxChange.Name = "tbxChange"
        Me.tbxChange.Size = New System.Drawing.Size(96, 23)
        Me.tbxChange.TabIndex = 1
        Me.tbxChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Change"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTender
        '
        Me.tbxTender.BackColor = System.Drawing.Color.White
        Me.tbxTender.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTender.ForeColor = System.Drawing.Color.Black
        Me.tbxTender.Location = New System.Drawing.Point(72, 48)
        Me.tbxTender.Name = "tbxTender"
        Me.tbxTender.Size = New System.Drawing.Size(96, 29)
        Me.tbxTender.TabIndex = 0
        Me.tbxTender.Text = ""
        Me.tbxTender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Tender"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoPayOnReturn
        '
        Me.rdoPayOnReturn.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPayOnReturn.ForeColor = System.Drawing.Color.Black
        Me.rdoPayOnReturn.Location = New System.Drawing.Point(80, 24)
        Me.rdoPayOnReturn.Name = "rdoPayOnReturn"
        Me.rdoPayOnReturn.Size = New System.Drawing.Size(96, 16)
        Me.rdoPayOnReturn.TabIndex = 1
        Me.rdoPayOnReturn.Text = "Pay On Return"
        Me.rdoPayOnReturn.Visible = False
        '
        'rdoPayNow
        '
        Me.rdoPayNow.Checked = True
        Me.rdoPayNow.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPayNow.ForeColor = System.Drawing.Color.Black
        Me.rdoPayNow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdoPayNow.Location = New System.Drawing.Point(8, 24)
        Me.rdoPayNow.Name = "rdoPayNow"
        Me.rdoPayNow.Size = New System.Drawing.Size(72, 16)
        Me.rdoPayNow.TabIndex = 1
        Me.rdoPayNow.TabStop = True
        Me.rdoPayNow.Text = "Pay Now"
        Me.rdoPayNow.Visible = False
        '
        'cmdProcess
        '
        Me.cmdProcess.BackColor = System.Drawing.Color.Transparent
        Me.cmdProcess.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProcess.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdProcess.DisabledImage = CType(resources.GetObject("cmdProcess.DisabledImage"), System.Drawing.Image)
        Me.cmdProcess.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcess.Location = New System.Drawing.Point(376, 8)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.NormalImage = CType(resources.GetObject("cmdProcess.NormalImage"), System.Drawing.Image)
        Me.cmdProcess.Size = New System.Drawing.Size(152, 160)
        Me.cmdProcess.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdProcess.TabIndex = 1
        Me.cmdProcess.Text = "Process"
        Me.cmdProcess.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpTotals
        '
        Me.grpTotals.BackColor = System.Drawing.SystemColors.Control
        Me.grpTotals.Controls.Add(Me.Label10)
        Me.grpTotals.Controls.Add(Me.lblNewBal)
        Me.grpTotals.Controls.Add(Me.tbxNewBal)
        Me.grpTotals.Controls.Add(Me.Label11)
        Me.grpTotals.Controls.Add(Me.lblSubTotal)
        Me.grpTotals.Controls.Add(Me.lblTaxValue)
        Me.grpTotals.Controls.Add(Me.Label13)
        Me.grpTotals.Controls.Add(Me.lblTotal)
        Me.grpTotals.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTotals.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTotals.ForeColor = System.Drawing.Color.Black
        Me.grpTotals.Location = New System.Drawing.Point(8, 8)
        Me.grpTotals.Name = "grpTotals"
        Me.grpTotals.Size = New System.Drawing.Size(176, 144)
        Me.grpTotals.TabIndex = 2
        Me.grpTotals.TabStop = False
        Me.grpTotals.Text = "Summary"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Sub Total"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNewBal
        '
        Me.lblNewBal.BackColor = System.Drawing.Color.Transparent
        Me.lblNewBal.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewBal.ForeColor = System.Drawing.Color.Black
        Me.lblNewBal.Location = New System.Drawing.Point(8, 104)
        Me.lblNewBal.Name = "lblNewBal"
        Me.lblNewBal.Size = New System.Drawing.Size(64, 32)
        Me.lblNewBal.TabIndex = 1
        Me.lblNewBal.Text = "New Balance"
        Me.lblNewBal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewBal.Visible = False
        '
        'tbxNewBal
        '
        Me.tbxNewBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxNewBal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewBal.ForeColor = System.Drawing.Color.Black
        Me.tbxNewBal.Location = New System.Drawing.Point(80, 112)
        Me.tbxNewBal.Name = "tbxNewBal"
        Me.tbxNewBal.Size = New System.Drawing.Size(88, 23)
        Me.tbxNewBal.TabIndex = 1
        Me.tbxNewBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tbxNewBal.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Tax"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubTotal
        '
        Me.lblSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSubTotal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.ForeColor = System.Drawing.Color.Black
        Me.lblSubTotal.Location = New System.Drawing.Point(80, 16)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(88, 23)
        Me.lblSubTotal.TabIndex = 1
        Me.lblSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTaxValue
        '
        Me.lblTaxValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaxValue.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxValue.ForeColor = System.Drawing.Color.Black
        Me.lblTaxValue.Location = New System.Drawing.Point(80, 48)
        Me.lblTaxValue.Name = "lblTaxValue"
        Me.lblTaxValue.Size = New System.Drawing.Size(88, 23)
        Me.lblTaxValue.TabIndex = 1
        Me.lblTaxValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 23)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Total"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(80, 80)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(88, 23)
        Me.lblTotal.TabIndex = 1
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.Label12)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.lblSurname)
        Me.XpGroupBox1.Controls.Add(Me.lblName)
        Me.XpGroupBox1.Controls.Add(Me.lblIDNumber)
        Me.XpGroupBox1.Controls.Add(Me.lblCellNumber)
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.Controls.Add(Me.Label7)
        Me.XpGroupBox1.Controls.Add(Me.Label20)
        Me.XpGroupBox1.Controls.Add(Me.lblCustType)
        Me.XpGroupBox1.Controls.Add(Me.lblAddress)
        Me.XpGroupBox1.Controls.Add(Me.lblPercent)
        Me.XpGroupBox1.Controls.Add(Me.lblDiscount)
        Me.XpGroupBox1.Controls.Add(Me.lblDisc)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.ForeColor = System.Drawing.Color.Black
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 40)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(304, 224)
        Me.XpGroupBox1.TabIndex = 3
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Customer"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(8, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 23)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Cell Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ID Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Surname"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSurname
        '
        Me.lblSurname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurname.ForeColor = System.Drawing.Color.White
        Me.lblSurname.Location = New System.Drawing.Point(72, 56)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(96, 23)
        Me.lblSurname.TabIndex = 2
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(72, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(96, 23)
        Me.lblName.TabIndex = 1
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.ForeColor = System.Drawing.Color.White
        Me.lblIDNumber.Location = New System.Drawing.Point(72, 120)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(96, 23)
        Me.lblIDNumber.TabIndex = 1
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNumber
        '
        Me.lblCellNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNumber.ForeColor = System.Drawing.Color.White
        Me.lblCellNumber.Location = New System.Drawing.Point(72, 88)
        Me.lblCellNumber.Name = "lblCellNumber"
        Me.lblCellNumber.Size = New System.Drawing.Size(96, 23)
        Me.lblCellNumber.TabIndex = 1
        Me.lblCellNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Location = New System.Drawing.Point(176, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(120, 120)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Address"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(8, 152)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 23)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Type"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustType
        '
        Me.lblCustType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCustType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustType.ForeColor = System.Drawing.Color.White
        Me.lblCustType.Location = New System.Drawing.Point(72, 152)
        Me.lblCustType.Name = "lblCustType"
        Me.lblCustType.Size = New System.Drawing.Size(96, 24)
        Me.lblCustType.TabIndex = 1
        Me.lblCustType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.White
        Me.lblAddress.Location = New System.Drawing.Point(72, 184)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(224, 32)
        Me.lblAddress.TabIndex = 1
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPercent
        '
        Me.lblPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.Black
        Me.lblPercent.Location = New System.Drawing.Point(272, 152)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(16, 23)
        Me.lblPercent.TabIndex = 1
        Me.lblPercent.Text = "%"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPercent.Visible = False
        '
        'lblDiscount
        '
        Me.lblDiscount.BackColor = System.Drawing.Color.Transparent
        Me.lblDiscount.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.Color.Black
        Me.lblDiscount.Location = New System.Drawing.Point(176, 152)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(64, 24)
        Me.lblDiscount.TabIndex = 3
        Me.lblDiscount.Text = "Discount"
        Me.lblDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDiscount.Visible = False
        '
        'lblDisc
        '
        Me.lblDisc.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisc.ForeColor = System.Drawing.Color.Black
        Me.lblDisc.Location = New System.Drawing.Point(240, 152)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(32, 23)
        Me.lblDisc.TabIndex = 1
        Me.lblDisc.Text = "0"
        Me.lblDisc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDisc.Visible = False
        '
        'cmdbarTools
        '
        Me.cmdbarTools.BackColor = System.Drawing.Color.Transparent
        Me.cmdbarTools.CustomizeText = "&Customize Toolbar..."
        Me.cmdbarTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdbarTools.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdbarTools.FullRow = True
        Me.cmdbarTools.ID = 21878
        Me.cmdbarTools.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.cmdSep1, Me.cmdEditCust, Me.cmdSep2, Me.cmdPayContract, Me.cmdSep3, Me.cmdAddItem2, Me.cmdSep4, Me.cmdViewFines, Me.cmdPayFines, Me.cmdSep6, Me.cmdnew, Me.cmdSep7})
        Me.cmdbarTools.Location = New System.Drawing.Point(0, 0)
        Me.cmdbarTools.Margins.Bottom = 1
        Me.cmdbarTools.Margins.Left = 1
        Me.cmdbarTools.Margins.Right = 1
        Me.cmdbarTools.Margins.Top = 1
        Me.cmdbarTools.Name = "cmdbarTools"
        Me.cmdbarTools.ShowGripper = False
        Me.cmdbarTools.Size = New System.Drawing.Size(848, 39)
        Me.cmdbarTools.TabIndex = 2
        Me.cmdbarTools.TabStop = False
        Me.cmdbarTools.Text = "CommandBar1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Close"
        '
        'cmdEditCust
        '
        Me.cmdEditCust.Image = CType(resources.GetObject("cmdEditCust.Image"), System.Drawing.Image)
        Me.cmdEditCust.ShowText = True
        Me.cmdEditCust.Text = "Edit Details"
        '
        'cmdPayContract
        '
        Me.cmdPayContract.Image = CType(resources.GetObject("cmdPayContract.Image"), System.Drawing.Image)
        Me.cmdPayContract.ShowText = True
        Me.cmdPayContract.Text = "Pay Contract"
        '
        'cmdAddItem2
        '
        Me.cmdAddItem2.Image = CType(resources.GetObject("cmdAddItem2.Image"), System.Drawing.Image)
        Me.cmdAddItem2.ShowText = True
        Me.cmdAddItem2.Text = "Add Items"
        '
        'cmdViewFines
        '
        Me.cmdViewFines.ShowText = True
        Me.cmdViewFines.Text = "View Fines"
        '
        'cmdPayFines
        '
        Me.cmdPayFines.Image = CType(resources.GetObject("cmdPayFines.Image"), System.Drawing.Image)
        Me.cmdPayFines.ShowText = True
        Me.cmdPayFines.Text = "Pay Fines"
        '
        'cmdnew
        '
        Me.cmdnew.Enabled = False
        Me.cmdnew.Image = CType(resources.GetObject("cmdnew.Image"), System.Drawing.Image)
        Me.cmdnew.PadHorizontal = 10
        Me.cmdnew.ShowText = True
        Me.cmdnew.Text = "New"
        '
        'lstviewRentals
        '
        Me.lstviewRentals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTagNo, Me.colmTitle, Me.colmUnitPrice, Me.colmDays, Me.colmLineCost, Me.colmReturnDate})
        Me.lstviewRentals.ContextMenu = Me.cntxtMnuGrid
        Me.lstviewRentals.FullRowSelect = True
        Me.lstviewRentals.GridLines = True
        Me.lstviewRentals.LargeImageList = Me.imgList_Icons
        Me.lstviewRentals.Location = New System.Drawing.Point(320, 128)
        Me.lstviewRentals.MultiSelect = False
        Me.lstviewRentals.Name = "lstviewRentals"
        Me.lstviewRentals.Size = New System.Drawing.Size(528, 168)
        Me.lstviewRentals.SmallImageList = Me.imgList_Icons
        Me.lstviewRentals.StateImageList = Me.imgList_Icons
        Me.lstviewRentals.TabIndex = 1
        Me.lstviewRentals.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 82
        '
        'colmTagNo
        '
        Me.colmTagNo.Text = "Tag No."
        Me.colmTagNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTagNo.Width = 55
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 92
        '
        'colmUnitPrice
        '
        Me.colmUnitPrice.Text = "Unit Price"
        Me.colmUnitPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmUnitPrice.Width = 74
        '
        'colmDays
        '
        Me.colmDays.Text = "Days"
        Me.colmDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDays.Width = 51
        '
        'colmLineCost
        '
        Me.colmLineCost.Text = "LineCost"
        Me.colmLineCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmLineCost.Width = 68
        '
        'colmReturnDate
        '
        Me.colmReturnDate.Text = "Return Date"
        Me.colmReturnDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmReturnDate.Width = 76
        '
        'cntxtMnuGrid
        '
        Me.cntxtMnuGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddItem, Me.mnuRemoveItem})
        '
        'mnuAddItem
        '
        Me.mnuAddItem.Index = 0
        Me.mnuAddItem.Text = "Add Item"
        '
        'mnuRemoveItem
        '
        Me.mnuRemoveItem.Index = 1
        Me.mnuRemoveItem.Text = "Remove Item"
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(320, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Items to Rent"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAddItem
        '
        Me.cmdAddItem.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAddItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddItem.ImageIndex = 1
        Me.cmdAddItem.ImageList = Me.imgList_Icons
        Me.cmdAddItem.Location = New System.Drawing.Point(24, 520)
        Me.cmdAddItem.Name = "cmdAddItem"
        Me.cmdAddItem.Size = New System.Drawing.Size(56, 23)
        Me.cmdAddItem.TabIndex = 16
        Me.cmdAddItem.Text = "Add Rentals"
        '
        'cmdCancel2
        '
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel2.ImageIndex = 1
        Me.cmdCancel2.ImageList = Me.imgList_Icons
        Me.cmdCancel2.Location = New System.Drawing.Point(96, 520)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.Size = New System.Drawing.Size(56, 23)
        Me.cmdCancel2.TabIndex = 16
        Me.cmdCancel2.Text = "Close"
        '
        'grpEnterTagNo
        '
        Me.grpEnterTagNo.BackColor = System.Drawing.SystemColors.Control
        Me.grpEnterTagNo.Controls.Add(Me.tbxTagNo)
        Me.grpEnterTagNo.Controls.Add(Me.cmdFindnAdd)
        Me.grpEnterTagNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterTagNo.Location = New System.Drawing.Point(320, 40)
        Me.grpEnterTagNo.Name = "grpEnterTagNo"
        Me.grpEnterTagNo.Size = New System.Drawing.Size(160, 56)
        Me.grpEnterTagNo.TabIndex = 0
        Me.grpEnterTagNo.TabStop = False
        Me.grpEnterTagNo.Text = "Enter / Scan Tag Number"
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Location = New System.Drawing.Point(8, 24)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.Size = New System.Drawing.Size(96, 20)
        Me.tbxTagNo.TabIndex = 0
        Me.tbxTagNo.Text = ""
        '
        'cmdFindnAdd
        '
        Me.cmdFindnAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdFindnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFindnAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFindnAdd.HoverImage = CType(resources.GetObject("cmdFindnAdd.HoverImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Location = New System.Drawing.Point(112, 16)
        Me.cmdFindnAdd.Name = "cmdFindnAdd"
        Me.cmdFindnAdd.NormalImage = CType(resources.GetObject("cmdFindnAdd.NormalImage"), System.Drawing.Image)
        Me.cmdFindnAdd.PressedImage = CType(resources.GetObject("cmdFindnAdd.PressedImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Size = New System.Drawing.Size(40, 32)
        Me.cmdFindnAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdFindnAdd.TabIndex = 1
        Me.cmdFindnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpCurrBalance
        '
        Me.grpCurrBalance.BackColor = System.Drawing.SystemColors.Control
        Me.grpCurrBalance.Controls.Add(Me.lblCurrBalance)
        Me.grpCurrBalance.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCurrBalance.Location = New System.Drawing.Point(8, 272)
        Me.grpCurrBalance.Name = "grpCurrBalance"
        Me.grpCurrBalance.Size = New System.Drawing.Size(104, 48)
        Me.grpCurrBalance.TabIndex = 18
        Me.grpCurrBalance.TabStop = False
        Me.grpCurrBalance.Text = "Current Balance"
        '
        'lblCurrBalance
        '
        Me.lblCurrBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrBalance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrBalance.ForeColor = System.Drawing.Color.White
        Me.lblCurrBalance.Location = New System.Drawing.Point(8, 16)
        Me.lblCurrBalance.Name = "lblCurrBalance"
        Me.lblCurrBalance.Size = New System.Drawing.Size(88, 23)
        Me.lblCurrBalance.TabIndex = 1
        Me.lblCurrBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpPassword
        '
        Me.grpPassword.BackColor = System.Drawing.SystemColors.Control
        Me.grpPassword.Controls.Add(Me.lblPassword)
        Me.grpPassword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPassword.Location = New System.Drawing.Point(120, 272)
        Me.grpPassword.Name = "grpPassword"
        Me.grpPassword.Size = New System.Drawing.Size(88, 48)
        Me.grpPassword.TabIndex = 18
        Me.grpPassword.TabStop = False
        Me.grpPassword.Text = "Password"
        '
        'lblPassword
        '
        Me.lblPassword.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.ForeColor = System.Drawing.Color.White
        Me.lblPassword.Location = New System.Drawing.Point(8, 16)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(72, 23)
        Me.lblPassword.TabIndex = 1
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpCurrentRentals
        '
        Me.grpCurrentRentals.BackColor = System.Drawing.SystemColors.Control
        Me.grpCurrentRentals.Controls.Add(Me.Label3)
        Me.grpCurrentRentals.Controls.Add(Me.Label6)
        Me.grpCurrentRentals.Controls.Add(Me.lblCurrRentals)
        Me.grpCurrentRentals.Controls.Add(Me.lblDueNow)
        Me.grpCurrentRentals.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCurrentRentals.Location = New System.Drawing.Point(8, 328)
        Me.grpCurrentRentals.Name = "grpCurrentRentals"
        Me.grpCurrentRentals.Size = New System.Drawing.Size(200, 48)
        Me.grpCurrentRentals.TabIndex = 18
        Me.grpCurrentRentals.TabStop = False
        Me.grpCurrentRentals.Text = "Current Rentals"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Rentals"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(104, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Due Now"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrRentals
        '
        Me.lblCurrRentals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrRentals.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrRentals.ForeColor = System.Drawing.Color.White
        Me.lblCurrRentals.Location = New System.Drawing.Point(56, 16)
        Me.lblCurrRentals.Name = "lblCurrRentals"
        Me.lblCurrRentals.Size = New System.Drawing.Size(32, 23)
        Me.lblCurrRentals.TabIndex = 1
        Me.lblCurrRentals.Text = "0"
        Me.lblCurrRentals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDueNow
        '
        Me.lblDueNow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDueNow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDueNow.ForeColor = System.Drawing.Color.White
        Me.lblDueNow.Location = New System.Drawing.Point(160, 16)
        Me.lblDueNow.Name = "lblDueNow"
        Me.lblDueNow.Size = New System.Drawing.Size(32, 23)
        Me.lblDueNow.TabIndex = 1
        Me.lblDueNow.Text = "0"
        Me.lblDueNow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpPaymentType
        '
        Me.grpPaymentType.BackColor = System.Drawing.SystemColors.Control
        Me.grpPaymentType.Controls.Add(Me.rdoCash)
        Me.grpPaymentType.Controls.Add(Me.rdoContract)
        Me.grpPaymentType.Controls.Add(Me.rdoCreditCard)
        Me.grpPaymentType.Controls.Add(Me.rdoOther)
        Me.grpPaymentType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPaymentType.Location = New System.Drawing.Point(8, 432)
        Me.grpPaymentType.Name = "grpPaymentType"
        Me.grpPaymentType.Size = New System.Drawing.Size(304, 40)
        Me.grpPaymentType.TabIndex = 18
        Me.grpPaymentType.TabStop = False
        Me.grpPaymentType.Text = "Payment Type"
        '
        'rdoCash
        '
        Me.rdoCash.Checked = True
        Me.rdoCash.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCash.ForeColor = System.Drawing.Color.Black
        Me.rdoCash.Location = New System.Drawing.Point(8, 16)
        Me.rdoCash.Name = "rdoCash"
        Me.rdoCash.Size = New System.Drawing.Size(48, 16)
        Me.rdoCash.TabIndex = 1
        Me.rdoCash.TabStop = True
        Me.rdoCash.Text = "Cash"
        '
        'rdoContract
        '
        Me.rdoContract.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoContract.ForeColor = System.Drawing.Color.Black
        Me.rdoContract.Location = New System.Drawing.Point(64, 16)
        Me.rdoContract.Name = "rdoContract"
        Me.rdoContract.Size = New System.Drawing.Size(72, 16)
        Me.rdoContract.TabIndex = 1
        Me.rdoContract.Text = "Contract"
        '
        'rdoCreditCard
        '
        Me.rdoCreditCard.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCreditCard.ForeColor = System.Drawing.Color.Black
        Me.rdoCreditCard.Location = New System.Drawing.Point(152, 16)
        Me.rdoCreditCard.Name = "rdoCreditCard"
        Me.rdoCreditCard.Size = New System.Drawing.Size(88, 16)
        Me.rdoCreditCard.TabIndex = 1
        Me.rdoCreditCard.Text = "Credit Card"
        '
        'rdoOther
        '
        Me.rdoOther.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOther.ForeColor = System.Drawing.Color.Black
        Me.rdoOther.Location = New System.Drawing.Point(240, 16)
        Me.rdoOther.Name = "rdoOther"
        Me.rdoOther.Size = New System.Drawing.Size(56, 16)
        Me.rdoOther.TabIndex = 1
        Me.rdoOther.Text = "Other"
        '
        'grpReturnRemarks
        '
        Me.grpReturnRemarks.BackColor = System.Drawing.SystemColors.Control
        Me.grpReturnRemarks.Controls.Add(Me.tbxReturnRemarks)
        Me.grpReturnRemarks.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpReturnRemarks.Location = New System.Drawing.Point(8, 384)
        Me.grpReturnRemarks.Name = "grpReturnRemarks"
        Me.grpReturnRemarks.Size = New System.Drawing.Size(304, 40)
        Me.grpReturnRemarks.TabIndex = 2
        Me.grpReturnRemarks.TabStop = False
        Me.grpReturnRemarks.Text = "Return Remarks"
        '
        'tbxReturnRemarks
        '
        Me.tbxReturnRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxReturnRemarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.tbxReturnRemarks.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxReturnRemarks.Location = New System.Drawing.Point(8, 16)
        Me.tbxReturnRemarks.Multiline = True
        Me.tbxReturnRemarks.Name = "tbxReturnRemarks"
        Me.tbxReturnRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxReturnRemarks.Size = New System.Drawing.Size(288, 20)
        Me.tbxReturnRemarks.TabIndex = 0
        Me.tbxReturnRemarks.Text = ""
        '
        'grpContractCust
        '
        Me.grpContractCust.BackColor = System.Drawing.SystemColors.Control
        Me.grpContractCust.Controls.Add(Me.lblContractCust)
        Me.grpContractCust.Controls.Add(Me.Label17)
        Me.grpContractCust.Controls.Add(Me.lblContractPlan)
        Me.grpContractCust.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpContractCust.Location = New System.Drawing.Point(216, 272)
        Me.grpContractCust.Name = "grpContractCust"
        Me.grpContractCust.Size = New System.Drawing.Size(96, 104)
        Me.grpContractCust.TabIndex = 18
        Me.grpContractCust.TabStop = False
        Me.grpContractCust.Text = "Contract"
        '
        'lblContractCust
        '
        Me.lblContractCust.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContractCust.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractCust.ForeColor = System.Drawing.Color.White
        Me.lblContractCust.Location = New System.Drawing.Point(16, 16)
        Me.lblContractCust.Name = "lblContractCust"
        Me.lblContractCust.Size = New System.Drawing.Size(72, 23)
        Me.lblContractCust.TabIndex = 1
        Me.lblContractCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Current Plan"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContractPlan
        '
        Me.lblContractPlan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContractPlan.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractPlan.ForeColor = System.Drawing.Color.White
        Me.lblContractPlan.Location = New System.Drawing.Point(8, 72)
        Me.lblContractPlan.Name = "lblContractPlan"
        Me.lblContractPlan.Size = New System.Drawing.Size(80, 23)
        Me.lblContractPlan.TabIndex = 1
        Me.lblContractPlan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdViewAuthRenters
        '
        Me.cmdViewAuthRenters.BackColor = System.Drawing.Color.Transparent
        Me.cmdViewAuthRenters.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViewAuthRenters.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdViewAuthRenters.DisabledImage = CType(resources.GetObject("cmdViewAuthRenters.DisabledImage"), System.Drawing.Image)
        Me.cmdViewAuthRenters.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewAuthRenters.Location = New System.Drawing.Point(760, 48)
        Me.cmdViewAuthRenters.Name = "cmdViewAuthRenters"
        Me.cmdViewAuthRenters.NormalImage = CType(resources.GetObject("cmdViewAuthRenters.NormalImage"), System.Drawing.Image)
        Me.cmdViewAuthRenters.ShowFocusRect = False
        Me.cmdViewAuthRenters.Size = New System.Drawing.Size(80, 80)
        Me.cmdViewAuthRenters.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdViewAuthRenters.TabIndex = 1
        Me.cmdViewAuthRenters.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lstviewAuth_Renters
        '
        Me.lstviewAuth_Renters.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmName, Me.colmSurname, Me.colmCell, Me.colmPG})
        Me.lstviewAuth_Renters.FullRowSelect = True
        Me.lstviewAuth_Renters.LargeImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.Location = New System.Drawing.Point(848, 0)
        Me.lstviewAuth_Renters.Name = "lstviewAuth_Renters"
        Me.lstviewAuth_Renters.Size = New System.Drawing.Size(112, 480)
        Me.lstviewAuth_Renters.SmallImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.StateImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.TabIndex = 19
        '
        'colmName
        '
        Me.colmName.Text = "Name"
        Me.colmName.Width = 180
        '
        'colmSurname
        '
        Me.colmSurname.Text = "Surname"
        Me.colmSurname.Width = 130
        '
        'colmCell
        '
        Me.colmCell.Text = "Cell Number"
        Me.colmCell.Width = 100
        '
        'colmPG
        '
        Me.colmPG.Text = "PG"
        '
        'imgList_Customers
        '
        Me.imgList_Customers.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Customers.ImageSize = New System.Drawing.Size(70, 70)
        Me.imgList_Customers.TransparentColor = System.Drawing.Color.Transparent
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" & _
        "ocking Mode=1;Jet OLEDB:Database Password=<database-password>;Data Source=""C:\Program Files\Vi" & _
        "deo Junky\Database\VideoJunky_Database.mdb"";Password=;Jet OLEDB:Engine Type=5;Je" & _
        "t OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLED" & _
        "B:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Read;Jet OLEDB:" & _
        "New Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Co" & _
        "py Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User I" & _
        "D=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'OleDbDA_BookingCheck
        '
        Me.OleDbDA_BookingCheck.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA_BookingCheck.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_RESERVATIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("RESERVE_DTE", "RESERVE_DTE"), New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_SURNAME", "CUST_SURNAME"), New System.Data.Common.DataColumnMapping("CUST_CELL_TEL", "CUST_CELL_TEL")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE" & _
        "_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_T" & _
        "EL FROM (VJ_RESERVATIONS INNER JOIN VJ_CUSTOMERS ON VJ_RESERVATIONS.CUST_REF = VJ" & _
        "_CUSTOMERS.CUST_REF) WHERE (VJ_RESERVATIONS.ITEM_ID = ?) AND (VJ_RESERVATIONS.RE" & _
        "SERVE_DTE >= ?) AND (VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED') AND (VJ_RESERVA" & _
        "TIONS.RESERVE_DTE <= ?)"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RESERVE_DTE"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE1", System.Data.OleDb.OleDbType.DBDate, 0, "RESERVE_DTE"))
        '
        'printDoc_ViewFines
        '
        Me.printDoc_ViewFines.DocumentName = "View Customer Fines"
        '
        'imgCust
        '
        Me.imgCust.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgCust.ImageSize = New System.Drawing.Size(90, 90)
        Me.imgCust.TransparentColor = System.Drawing.Color.Transparent
        '
        'timer_Balance
        '
        Me.timer_Balance.Interval = 1000
        '
        'ImgViewAuthRenters
        '
        Me.ImgViewAuthRenters.Image = CType(resources.GetObject("ImgViewAuthRenters.Image"), System.Drawing.Image)
        '
        'ImgCloseAuthRenters
        '
        Me.ImgCloseAuthRenters.Image = CType(resources.GetObject("ImgCloseAuthRenters.Image"), System.Drawing.Image)
        '
        'timer_RentalsDueNow
        '
        Me.timer_RentalsDueNow.Interval = 1000
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRental_Trans_NewRentout
        '
        Me.AcceptButton = Me.cmdAddItem
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(850, 480)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.lstviewAuth_Renters)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_NewRental.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRental_Trans_NewRentout"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Rental Transaction"
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpReturnOptions.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.grpTender.ResumeLayout(False)
        Me.grpTotals.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        CType(Me.cmdbarTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEnterTagNo.ResumeLayout(False)
        Me.grpCurrBalance.ResumeLayout(False)
        Me.grpPassword.ResumeLayout(False)
        Me.grpCurrentRentals.ResumeLayout(False)
        Me.grpPaymentType.ResumeLayout(False)
        Me.grpReturnRemarks.ResumeLayout(False)
        Me.grpContractCust.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
