<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProdSales_NewTrans
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdFindnAdd As VbPowerPack.ImageButton
    Friend WithEvents lstviewSaleItems As System.Windows.Forms.ListView
    Friend WithEvents colmProdId As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmProduct As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmProdType As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grpTender As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxChange As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbxTender As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdProcess As VbPowerPack.ImageButton
    Friend WithEvents grpTotals As NETXP.Controls.XPGroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblTaxValue As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents grpPaymentType As NETXP.Controls.XPGroupBox
    Friend WithEvents rdoCash As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCreditCard As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents grpQty As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxQty As System.Windows.Forms.TextBox
    Friend WithEvents colmUnitPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmQty As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmLineTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbxRefNo As System.Windows.Forms.TextBox
    Friend WithEvents chbPrintReceipt As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdNew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents grpEnterRefNo As NETXP.Controls.XPGroupBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents cntxtMnuGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuRemoveItem As System.Windows.Forms.MenuItem
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cmdProdList As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProdSales_NewTrans))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdProdList = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdNew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grpPaymentType = New NETXP.Controls.XPGroupBox
        Me.rdoCash = New System.Windows.Forms.RadioButton
        Me.rdoCreditCard = New System.Windows.Forms.RadioButton
        Me.rdoOther = New System.Windows.Forms.RadioButton
        Me.grpTender = New NETXP.Controls.XPGroupBox
        Me.chbPrintReceipt = New NETXP.Controls.XPCheckBox
        Me.tbxChange = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbxTender = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdProcess = New VbPowerPack.ImageButton
        Me.grpTotals = New NETXP.Controls.XPGroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSubTotal = New System.Windows.Forms.Label
        Me.lblTaxValue = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lstviewSaleItems = New System.Windows.Forms.ListView
        Me.colmProdId = New System.Windows.Forms.ColumnHeader
        Me.colmRef = New System.Windows.Forms.ColumnHeader
        Me.colmProduct = New System.Windows.Forms.ColumnHeader
        Me.colmProdType = New System.Windows.Forms.ColumnHeader
        Me.colmUnitPrice = New System.Windows.Forms.ColumnHeader
        Me.colmQty = New System.Windows.Forms.ColumnHeader
        Me.colmLineTotal = New System.Windows.Forms.ColumnHeader
        Me.cntxtMnuGrid = New System.Windows.Forms.ContextMenu
        Me.mnuRemoveItem = New System.Windows.Forms.MenuItem
        Me.grpEnterRefNo = New NETXP.Controls.XPGroupBox
        Me.tbxRefNo = New System.Windows.Forms.TextBox
        Me.cmdFindnAdd = New VbPowerPack.ImageButton
        Me.grpQty = New NETXP.Controls.XPGroupBox
        Me.tbxQty = New System.Windows.Forms.TextBox
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpPaymentType.SuspendLayout()
        Me.grpTender.SuspendLayout()
        Me.grpTotals.SuspendLayout()
        Me.grpEnterRefNo.SuspendLayout()
        Me.grpQty.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdProdList, Me.cmdSep2, Me.cmdNew})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(618, 39)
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
        'cmdProdList
        '
        Me.cmdProdList.Image = CType(resources.GetObject("cmdProdList.Image"), System.Drawing.Image)
        Me.cmdProdList.PadHorizontal = 10
        Me.cmdProdList.ShowText = True
        Me.cmdProdList.Text = "View Products"
        '
        'cmdNew
        '
        Me.cmdNew.Enabled = False
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.PadHorizontal = 10
        Me.cmdNew.ShowText = True
        Me.cmdNew.Text = "New"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.Panel1)
        Me.BlendPanel1.Controls.Add(Me.lstviewSaleItems)
        Me.BlendPanel1.Controls.Add(Me.grpEnterRefNo)
        Me.BlendPanel1.Controls.Add(Me.grpQty)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(618, 417)
        Me.BlendPanel1.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.grpPaymentType)
        Me.Panel1.Controls.Add(Me.grpTender)
        Me.Panel1.Controls.Add(Me.cmdProcess)
        Me.Panel1.Controls.Add(Me.grpTotals)
        Me.Panel1.Location = New System.Drawing.Point(0, 224)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(624, 200)
        Me.Panel1.TabIndex = 18
        '
        'grpPaymentType
        '
        Me.grpPaymentType.BackColor = System.Drawing.SystemColors.Control
        Me.grpPaymentType.Controls.Add(Me.rdoCash)
        Me.grpPaymentType.Controls.Add(Me.rdoCreditCard)
        Me.grpPaymentType.Controls.Add(Me.rdoOther)
        Me.grpPaymentType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPaymentType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPaymentType.Location = New System.Drawing.Point(8, 136)
        Me.grpPaymentType.Name = "grpPaymentType"
        Me.grpPaymentType.Size = New System.Drawing.Size(368, 48)
        Me.grpPaymentType.TabIndex = 19
        Me.grpPaymentType.TabStop = False
        Me.grpPaymentType.Text = "Payment Type"
        '
        'rdoCash
        '
        Me.rdoCash.Checked = True
        Me.rdoCash.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCash.ForeColor = System.Drawing.Color.Black
        Me.rdoCash.Location = New System.Drawing.Point(8, 24)
        Me.rdoCash.Name = "rdoCash"
        Me.rdoCash.Size = New System.Drawing.Size(48, 16)
        Me.rdoCash.TabIndex = 1
        Me.rdoCash.TabStop = True
        Me.rdoCash.Text = "Cash"
        '
        'rdoCreditCard
        '
        Me.rdoCreditCard.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCreditCard.ForeColor = System.Drawing.Color.Black
        Me.rdoCreditCard.Location = New System.Drawing.Point(72, 24)
        Me.rdoCreditCard.Name = "rdoCreditCard"
        Me.rdoCreditCard.Size = New System.Drawing.Size(88, 16)
        Me.rdoCreditCard.TabIndex = 1
        Me.rdoCreditCard.Text = "Credit Card"
        '
        'rdoOther
        '
        Me.rdoOther.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOther.ForeColor = System.Drawing.Color.Black
        Me.rdoOther.Location = New System.Drawing.Point(168, 24)
        Me.rdoOther.Name = "rdoOther"
        Me.rdoOther.Size = New System.Drawing.Size(56, 16)
        Me.rdoOther.TabIndex = 1
        Me.rdoOther.Text = "Other"
        '
        'grpTender
        '
        Me.grpTender.BackColor = System.Drawing.SystemColors.Control
        Me.grpTender.Controls.Add(Me.chbPrintReceipt)
        Me.grpTender.Controls.Add(Me.tbxChange)
        Me.grpTender.Controls.Add(Me.Label15)
        Me.grpTender.Controls.Add(Me.tbxTender)
        Me.grpTender.Controls.Add(Me.Label14)
        Me.grpTender.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTender.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTender.ForeColor = System.Drawing.Color.Black
        Me.grpTender.Location = New System.Drawing.Point(192, 8)
        Me.grpTender.Name = "grpTender"
        Me.grpTender.Size = New System.Drawing.Size(184, 120)
        Me.grpTender.TabIndex = 3
        Me.grpTender.TabStop = False
        Me.grpTender.Text = "Payment"
        '
        'chbPrintReceipt
        '
        Me.chbPrintReceipt.BackColor = System.Drawing.Color.Transparent
        Me.chbPrintReceipt.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPrintReceipt.Location = New System.Drawing.Point(8, 88)
        Me.chbPrintReceipt.Name = "chbPrintReceipt"
        Me.chbPrintReceipt.Size = New System.Drawing.Size(136, 24)
        Me.chbPrintReceipt.TabIndex = 2
        Me.chbPrintReceipt.Text = "Print Receipt"
        Me.chbPrintReceipt.Visible = False
        '
        'tbxChange
        '
        Me.tbxChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxChange.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxChange.ForeColor = System.Drawing.Color.Black
        Me.tbxChange.Location = New System.Drawing.Point(72, 56)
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
        Me.Label15.Location = New System.Drawing.Point(8, 56)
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
        Me.tbxTender.Location = New System.Drawing.Point(72, 24)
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
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Tender"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdProcess
        '
        Me.cmdProcess.BackColor = System.Drawing.Color.Transparent
        Me.cmdProcess.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProcess.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdProcess.DisabledImage = CType(resources.GetObject("cmdProcess.DisabledImage"), System.Drawing.Image)
        Me.cmdProcess.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcess.Location = New System.Drawing.Point(424, 8)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.NormalImage = CType(resources.GetObject("cmdProcess.NormalImage"), System.Drawing.Image)
        Me.cmdProcess.Size = New System.Drawing.Size(168, 168)
        Me.cmdProcess.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdProcess.TabIndex = 1
        Me.cmdProcess.Text = "Process"
        Me.cmdProcess.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpTotals
        '
        Me.grpTotals.BackColor = System.Drawing.SystemColors.Control
        Me.grpTotals.Controls.Add(Me.Label10)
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
        Me.grpTotals.Size = New System.Drawing.Size(176, 120)
        Me.grpTotals.TabIndex = 2
        Me.grpTotals.TabStop = False
        Me.grpTotals.Text = "Summary"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Sub Total"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 56)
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
        Me.lblSubTotal.Location = New System.Drawing.Point(80, 24)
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
        Me.lblTaxValue.Location = New System.Drawing.Point(80, 56)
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
        Me.Label13.Location = New System.Drawing.Point(8, 88)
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
        Me.lblTotal.Location = New System.Drawing.Point(80, 88)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(88, 23)
        Me.lblTotal.TabIndex = 1
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstviewSaleItems
        '
        Me.lstviewSaleItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewSaleItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmProdId, Me.colmRef, Me.colmProduct, Me.colmProdType, Me.colmUnitPrice, Me.colmQty, Me.colmLineTotal})
        Me.lstviewSaleItems.ContextMenu = Me.cntxtMnuGrid
        Me.lstviewSaleItems.FullRowSelect = True
        Me.lstviewSaleItems.GridLines = True
        Me.lstviewSaleItems.Location = New System.Drawing.Point(0, 72)
        Me.lstviewSaleItems.MultiSelect = False
        Me.lstviewSaleItems.Name = "lstviewSaleItems"
        Me.lstviewSaleItems.Size = New System.Drawing.Size(616, 152)
        Me.lstviewSaleItems.TabIndex = 2
        Me.lstviewSaleItems.View = System.Windows.Forms.View.Details
        '
        'colmProdId
        '
        Me.colmProdId.Text = "No#"
        Me.colmProdId.Width = 55
        '
        'colmRef
        '
        Me.colmRef.Text = "Ref#"
        Me.colmRef.Width = 107
        '
        'colmProduct
        '
        Me.colmProduct.Text = "Product"
        Me.colmProduct.Width = 170
        '
        'colmProdType
        '
        Me.colmProdType.Text = "Type"
        Me.colmProdType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmProdType.Width = 71
        '
        'colmUnitPrice
        '
        Me.colmUnitPrice.Text = "Unit Price"
        Me.colmUnitPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmUnitPrice.Width = 71
        '
        'colmQty
        '
        Me.colmQty.Text = "Qty"
        Me.colmQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmQty.Width = 56
        '
        'colmLineTotal
        '
        Me.colmLineTotal.Text = "Line Total"
        Me.colmLineTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmLineTotal.Width = 74
        '
        'cntxtMnuGrid
        '
        Me.cntxtMnuGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRemoveItem})
        '
        'mnuRemoveItem
        '
        Me.mnuRemoveItem.Index = 0
        Me.mnuRemoveItem.Text = "Remove Item"
        '
        'grpEnterRefNo
        '
        Me.grpEnterRefNo.BackColor = System.Drawing.SystemColors.Control
        Me.grpEnterRefNo.Controls.Add(Me.tbxRefNo)
        Me.grpEnterRefNo.Controls.Add(Me.cmdFindnAdd)
        Me.grpEnterRefNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterRefNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEnterRefNo.Location = New System.Drawing.Point(8, 8)
        Me.grpEnterRefNo.Name = "grpEnterRefNo"
        Me.grpEnterRefNo.Size = New System.Drawing.Size(328, 56)
        Me.grpEnterRefNo.TabIndex = 1
        Me.grpEnterRefNo.TabStop = False
        Me.grpEnterRefNo.Text = "Enter / Scan Reference Number"
        '
        'tbxRefNo
        '
        Me.tbxRefNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRefNo.Location = New System.Drawing.Point(8, 24)
        Me.tbxRefNo.Name = "tbxRefNo"
        Me.tbxRefNo.Size = New System.Drawing.Size(248, 23)
        Me.tbxRefNo.TabIndex = 0
        Me.tbxRefNo.Text = ""
        '
        'cmdFindnAdd
        '
        Me.cmdFindnAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdFindnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFindnAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFindnAdd.HoverImage = CType(resources.GetObject("cmdFindnAdd.HoverImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Location = New System.Drawing.Point(264, 16)
        Me.cmdFindnAdd.Name = "cmdFindnAdd"
        Me.cmdFindnAdd.NormalImage = CType(resources.GetObject("cmdFindnAdd.NormalImage"), System.Drawing.Image)
        Me.cmdFindnAdd.PressedImage = CType(resources.GetObject("cmdFindnAdd.PressedImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Size = New System.Drawing.Size(48, 32)
        Me.cmdFindnAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdFindnAdd.TabIndex = 1
        Me.cmdFindnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'grpQty
        '
        Me.grpQty.BackColor = System.Drawing.SystemColors.Control
        Me.grpQty.Controls.Add(Me.tbxQty)
        Me.grpQty.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpQty.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpQty.Location = New System.Drawing.Point(344, 8)
        Me.grpQty.Name = "grpQty"
        Me.grpQty.Size = New System.Drawing.Size(104, 56)
        Me.grpQty.TabIndex = 1
        Me.grpQty.TabStop = False
        Me.grpQty.Text = "Edit Quantity"
        '
        'tbxQty
        '
        Me.tbxQty.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxQty.Location = New System.Drawing.Point(8, 24)
        Me.tbxQty.Name = "tbxQty"
        Me.tbxQty.Size = New System.Drawing.Size(88, 23)
        Me.tbxQty.TabIndex = 0
        Me.tbxQty.Text = "1"
        Me.tbxQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ITEM_ID, LINETOTAL, PROD_ID, PROD_NAME, PROD_TYPE, QTY, SALE_ID, SALE_ITEM" & _
            "_ID, TAX, UNIT_PRICE FROM VJ_PROD_SALES_ITEMS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Registry Path=;Data Source=""C:\Program Files\Video Junky\Database\Video" & _
            "Junky_Database.mdb"";Jet OLEDB:System database=;Jet OLEDB:Global Bulk Transactio" & _
            "ns=1;Jet OLEDB:Don't Copy Locale on Compact=False;User ID=Admin;Provider=""Micro" & _
            "soft.Jet.OLEDB.4.0"";Jet OLEDB:Database Locking Mode=0;Jet OLEDB:SFP=False;Jet OL" & _
            "EDB:Encrypt Database=False;Jet OLEDB:Create System Database=False;Jet OLEDB:Comp" & _
            "act Without Replica Repair=False;Jet OLEDB:Global Partial Bulk Ops=2;Mode=Share " & _
            "Deny None;Extended Properties=;Jet OLEDB:Engine Type=5"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO VJ_PROD_SALES_ITEMS (LINETOTAL, PROD_ID, PROD_NAME, PROD_TYPE, QTY, S" & _
            "ALE_ID, TAX, UNIT_PRICE, ITEM_ID) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LINETOTAL", System.Data.OleDb.OleDbType.[Double], 0, "LINETOTAL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PROD_ID", System.Data.OleDb.OleDbType.[Integer], 0, "PROD_ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PROD_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROD_NAME"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PROD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "PROD_TYPE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("QTY", System.Data.OleDb.OleDbType.[Integer], 0, "QTY"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "SALE_ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TAX", System.Data.OleDb.OleDbType.[Double], 0, "TAX"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UNIT_PRICE", System.Data.OleDb.OleDbType.[Double], 0, "UNIT_PRICE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE VJ_PROD_SALES_ITEMS SET ITEM_ID = ?, LINETOTAL = ?, PROD_ID = ?, PROD_NAME" & _
            " = ?, PROD_TYPE = ?, QTY = ?, SALE_ID = ?, TAX = ?, UNIT_PRICE = ? WHERE (SALE_I" & _
            "TEM_ID = ?) AND (ITEM_ID = ? OR ? IS NULL AND ITEM_ID IS NULL) AND (LINETOTAL = " & _
            "? OR ? IS NULL AND LINETOTAL IS NULL) AND (PROD_ID = ? OR ? IS NULL AND PROD_ID " & _
            "IS NULL) AND (PROD_NAME = ? OR ? IS NULL AND PROD_NAME IS NULL) AND (PROD_TYPE =" & _
            " ? OR ? IS NULL AND PROD_TYPE IS NULL) AND (QTY = ? OR ? IS NULL AND QTY IS NULL" & _
            ") AND (SALE_ID = ? OR ? IS NULL AND SALE_ID IS NULL) AND (TAX = ? OR ? IS NULL A" & _
            "ND TAX IS NULL) AND (UNIT_PRICE = ? OR ? IS NULL AND UNIT_PRICE IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LINETOTAL", System.Data.OleDb.OleDbType.[Double], 0, "LINETOTAL"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PROD_ID", System.Data.OleDb.OleDbType.[Integer], 0, "PROD_ID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PROD_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROD_NAME"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PROD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "PROD_TYPE"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("QTY", System.Data.OleDb.OleDbType.[Integer], 0, "QTY"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "SALE_ID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TAX", System.Data.OleDb.OleDbType.[Double], 0, "TAX"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UNIT_PRICE", System.Data.OleDb.OleDbType.[Double], 0, "UNIT_PRICE"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LINETOTAL", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINETOTAL", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LINETOTAL1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINETOTAL", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_NAME1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_TYPE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_TYPE1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_TYPE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QTY", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QTY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QTY1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QTY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TAX", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TAX1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UNIT_PRICE", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNIT_PRICE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UNIT_PRICE1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNIT_PRICE", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM VJ_PROD_SALES_ITEMS WHERE (SALE_ITEM_ID = ?) AND (ITEM_ID = ? OR ? IS" & _
            " NULL AND ITEM_ID IS NULL) AND (LINETOTAL = ? OR ? IS NULL AND LINETOTAL IS NULL" & _
            ") AND (PROD_ID = ? OR ? IS NULL AND PROD_ID IS NULL) AND (PROD_NAME = ? OR ? IS " & _
            "NULL AND PROD_NAME IS NULL) AND (PROD_TYPE = ? OR ? IS NULL AND PROD_TYPE IS NUL" & _
            "L) AND (QTY = ? OR ? IS NULL AND QTY IS NULL) AND (SALE_ID = ? OR ? IS NULL AND " & _
            "SALE_ID IS NULL) AND (TAX = ? OR ? IS NULL AND TAX IS NULL) AND (UNIT_PRICE = ? " & _
            "OR ? IS NULL AND UNIT_PRICE IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LINETOTAL", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINETOTAL", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LINETOTAL1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINETOTAL", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_NAME1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_TYPE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PROD_TYPE1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROD_TYPE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QTY", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QTY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QTY1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QTY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TAX", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TAX1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UNIT_PRICE", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNIT_PRICE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UNIT_PRICE1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNIT_PRICE", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_PROD_SALES_ITEMS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("LINETOTAL", "LINETOTAL"), New System.Data.Common.DataColumnMapping("PROD_ID", "PROD_ID"), New System.Data.Common.DataColumnMapping("PROD_NAME", "PROD_NAME"), New System.Data.Common.DataColumnMapping("PROD_TYPE", "PROD_TYPE"), New System.Data.Common.DataColumnMapping("QTY", "QTY"), New System.Data.Common.DataColumnMapping("SALE_ID", "SALE_ID"), New System.Data.Common.DataColumnMapping("SALE_ITEM_ID", "SALE_ITEM_ID"), New System.Data.Common.DataColumnMapping("TAX", "TAX"), New System.Data.Common.DataColumnMapping("UNIT_PRICE", "UNIT_PRICE")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmProdSales_NewTrans
        '
        Me.AcceptButton = Me.cmdFindnAdd
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(618, 456)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_New_Prod_Sale.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProdSales_NewTrans"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Product Sale Transaction"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.grpPaymentType.ResumeLayout(False)
        Me.grpTender.ResumeLayout(False)
        Me.grpTotals.ResumeLayout(False)
        Me.grpEnterRefNo.ResumeLayout(False)
        Me.grpQty.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
