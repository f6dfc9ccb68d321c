<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProd_Add_Products
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProd_Add_Products))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddPicture = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdNew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdsep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpPic = New NETXP.Controls.XPGroupBox
        Me.picProdPhoto = New System.Windows.Forms.PictureBox
        Me.grpProdDescription = New NETXP.Controls.XPGroupBox
        Me.chbApplyTax = New NETXP.Controls.XPCheckBox
        Me.cmbProdType = New System.Windows.Forms.ComboBox
        Me.tbxProdName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxRefNo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbxSellPrice = New System.Windows.Forms.TextBox
        Me.grpStock = New NETXP.Controls.XPGroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.numCurrStock = New System.Windows.Forms.NumericUpDown
        Me.numReOrderLevel = New System.Windows.Forms.NumericUpDown
        Me.numOrderToLevel = New System.Windows.Forms.NumericUpDown
        Me.grpSuppInfo = New NETXP.Controls.XPGroupBox
        Me.numNoItemsPerUnit = New System.Windows.Forms.NumericUpDown
        Me.cmbSuppName = New System.Windows.Forms.ComboBox
        Me.tbxSuppStockCode = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxCostPerOrderUnit = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbxCostPerItem = New System.Windows.Forms.TextBox
        Me.grpComments = New NETXP.Controls.XPGroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.tbxComments = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpPic.SuspendLayout()
        Me.grpProdDescription.SuspendLayout()
        Me.grpStock.SuspendLayout()
        CType(Me.numCurrStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numReOrderLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOrderToLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSuppInfo.SuspendLayout()
        CType(Me.numNoItemsPerUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpComments.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSave, Me.cmdSep2, Me.cmdAddPicture, Me.cmdSep3, Me.cmdNew, Me.cmdsep4})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(490, 39)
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
        'cmdAddPicture
        '
        Me.cmdAddPicture.Image = CType(resources.GetObject("cmdAddPicture.Image"), System.Drawing.Image)
        Me.cmdAddPicture.PadHorizontal = 10
        Me.cmdAddPicture.ShowText = True
        Me.cmdAddPicture.Text = "Add Picture"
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
        Me.BlendPanel1.Controls.Add(Me.grpPic)
        Me.BlendPanel1.Controls.Add(Me.grpProdDescription)
        Me.BlendPanel1.Controls.Add(Me.grpStock)
        Me.BlendPanel1.Controls.Add(Me.grpSuppInfo)
        Me.BlendPanel1.Controls.Add(Me.grpComments)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(490, 401)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpPic
        '
        Me.grpPic.BackColor = System.Drawing.SystemColors.Control
        Me.grpPic.Controls.Add(Me.picProdPhoto)
        Me.grpPic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPic.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPic.Location = New System.Drawing.Point(312, 8)
        Me.grpPic.Name = "grpPic"
        Me.grpPic.Size = New System.Drawing.Size(168, 184)
        Me.grpPic.TabIndex = 19
        Me.grpPic.TabStop = False
        Me.grpPic.Text = "Product Picture"
        '
        'picProdPhoto
        '
        Me.picProdPhoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.picProdPhoto.BackColor = System.Drawing.Color.White
        Me.picProdPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProdPhoto.Image = CType(resources.GetObject("picProdPhoto.Image"), System.Drawing.Image)
        Me.picProdPhoto.Location = New System.Drawing.Point(8, 19)
        Me.picProdPhoto.Name = "picProdPhoto"
        Me.picProdPhoto.Size = New System.Drawing.Size(152, 157)
        Me.picProdPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProdPhoto.TabIndex = 0
        Me.picProdPhoto.TabStop = False
        '
        'grpProdDescription
        '
        Me.grpProdDescription.BackColor = System.Drawing.SystemColors.Control
        Me.grpProdDescription.Controls.Add(Me.chbApplyTax)
        Me.grpProdDescription.Controls.Add(Me.cmbProdType)
        Me.grpProdDescription.Controls.Add(Me.tbxProdName)
        Me.grpProdDescription.Controls.Add(Me.Label1)
        Me.grpProdDescription.Controls.Add(Me.Label2)
        Me.grpProdDescription.Controls.Add(Me.Label3)
        Me.grpProdDescription.Controls.Add(Me.tbxRefNo)
        Me.grpProdDescription.Controls.Add(Me.Label9)
        Me.grpProdDescription.Controls.Add(Me.tbxSellPrice)
        Me.grpProdDescription.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpProdDescription.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProdDescription.Location = New System.Drawing.Point(8, 8)
        Me.grpProdDescription.Name = "grpProdDescription"
        Me.grpProdDescription.Size = New System.Drawing.Size(296, 152)
        Me.grpProdDescription.TabIndex = 0
        Me.grpProdDescription.TabStop = False
        Me.grpProdDescription.Text = "Product Description"
        '
        'chbApplyTax
        '
        Me.chbApplyTax.BackColor = System.Drawing.Color.Transparent
        Me.chbApplyTax.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbApplyTax.Location = New System.Drawing.Point(176, 120)
        Me.chbApplyTax.Name = "chbApplyTax"
        Me.chbApplyTax.TabIndex = 4
        Me.chbApplyTax.Text = "Apply Tax"
        Me.chbApplyTax.Visible = False
        '
        'cmbProdType
        '
        Me.cmbProdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProdType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProdType.Location = New System.Drawing.Point(104, 88)
        Me.cmbProdType.Name = "cmbProdType"
        Me.cmbProdType.Size = New System.Drawing.Size(184, 24)
        Me.cmbProdType.TabIndex = 2
        '
        'tbxProdName
        '
        Me.tbxProdName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxProdName.Location = New System.Drawing.Point(104, 24)
        Me.tbxProdName.Name = "tbxProdName"
        Me.tbxProdName.Size = New System.Drawing.Size(184, 20)
        Me.tbxProdName.TabIndex = 0
        Me.tbxProdName.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Product Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Product Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Reference No#"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxRefNo
        '
        Me.tbxRefNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRefNo.Location = New System.Drawing.Point(104, 56)
        Me.tbxRefNo.Name = "tbxRefNo"
        Me.tbxRefNo.Size = New System.Drawing.Size(184, 20)
        Me.tbxRefNo.TabIndex = 1
        Me.tbxRefNo.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Selling Price"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSellPrice
        '
        Me.tbxSellPrice.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSellPrice.Location = New System.Drawing.Point(104, 120)
        Me.tbxSellPrice.Name = "tbxSellPrice"
        Me.tbxSellPrice.Size = New System.Drawing.Size(64, 20)
        Me.tbxSellPrice.TabIndex = 3
        Me.tbxSellPrice.Text = ""
        '
        'grpStock
        '
        Me.grpStock.BackColor = System.Drawing.SystemColors.Control
        Me.grpStock.Controls.Add(Me.Label4)
        Me.grpStock.Controls.Add(Me.Label5)
        Me.grpStock.Controls.Add(Me.Label6)
        Me.grpStock.Controls.Add(Me.numCurrStock)
        Me.grpStock.Controls.Add(Me.numReOrderLevel)
        Me.grpStock.Controls.Add(Me.numOrderToLevel)
        Me.grpStock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpStock.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStock.Location = New System.Drawing.Point(312, 200)
        Me.grpStock.Name = "grpStock"
        Me.grpStock.Size = New System.Drawing.Size(168, 120)
        Me.grpStock.TabIndex = 2
        Me.grpStock.TabStop = False
        Me.grpStock.Text = "Stock"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Current Stock"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Order to Level"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Re-Order Level"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCurrStock
        '
        Me.numCurrStock.Location = New System.Drawing.Point(96, 24)
        Me.numCurrStock.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCurrStock.Name = "numCurrStock"
        Me.numCurrStock.Size = New System.Drawing.Size(64, 23)
        Me.numCurrStock.TabIndex = 0
        Me.numCurrStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numCurrStock.ThousandsSeparator = True
        '
        'numReOrderLevel
        '
        Me.numReOrderLevel.Location = New System.Drawing.Point(96, 56)
        Me.numReOrderLevel.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numReOrderLevel.Name = "numReOrderLevel"
        Me.numReOrderLevel.Size = New System.Drawing.Size(64, 23)
        Me.numReOrderLevel.TabIndex = 1
        Me.numReOrderLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numReOrderLevel.ThousandsSeparator = True
        '
        'numOrderToLevel
        '
        Me.numOrderToLevel.Location = New System.Drawing.Point(96, 88)
        Me.numOrderToLevel.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numOrderToLevel.Name = "numOrderToLevel"
        Me.numOrderToLevel.Size = New System.Drawing.Size(64, 23)
        Me.numOrderToLevel.TabIndex = 2
        Me.numOrderToLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numOrderToLevel.ThousandsSeparator = True
        '
        'grpSuppInfo
        '
        Me.grpSuppInfo.BackColor = System.Drawing.SystemColors.Control
        Me.grpSuppInfo.Controls.Add(Me.numNoItemsPerUnit)
        Me.grpSuppInfo.Controls.Add(Me.cmbSuppName)
        Me.grpSuppInfo.Controls.Add(Me.tbxSuppStockCode)
        Me.grpSuppInfo.Controls.Add(Me.Label7)
        Me.grpSuppInfo.Controls.Add(Me.Label8)
        Me.grpSuppInfo.Controls.Add(Me.tbxCostPerOrderUnit)
        Me.grpSuppInfo.Controls.Add(Me.Label10)
        Me.grpSuppInfo.Controls.Add(Me.Label11)
        Me.grpSuppInfo.Controls.Add(Me.Label12)
        Me.grpSuppInfo.Controls.Add(Me.tbxCostPerItem)
        Me.grpSuppInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSuppInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSuppInfo.Location = New System.Drawing.Point(8, 168)
        Me.grpSuppInfo.Name = "grpSuppInfo"
        Me.grpSuppInfo.Size = New System.Drawing.Size(296, 152)
        Me.grpSuppInfo.TabIndex = 1
        Me.grpSuppInfo.TabStop = False
        Me.grpSuppInfo.Text = "Supplier Information"
        '
        'numNoItemsPerUnit
        '
        Me.numNoItemsPerUnit.Location = New System.Drawing.Point(104, 120)
        Me.numNoItemsPerUnit.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numNoItemsPerUnit.Name = "numNoItemsPerUnit"
        Me.numNoItemsPerUnit.Size = New System.Drawing.Size(64, 23)
        Me.numNoItemsPerUnit.TabIndex = 4
        Me.numNoItemsPerUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numNoItemsPerUnit.ThousandsSeparator = True
        '
        'cmbSuppName
        '
        Me.cmbSuppName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSuppName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSuppName.Location = New System.Drawing.Point(104, 24)
        Me.cmbSuppName.Name = "cmbSuppName"
        Me.cmbSuppName.Size = New System.Drawing.Size(184, 24)
        Me.cmbSuppName.TabIndex = 0
        '
        'tbxSuppStockCode
        '
        Me.tbxSuppStockCode.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSuppStockCode.Location = New System.Drawing.Point(104, 56)
        Me.tbxSuppStockCode.Name = "tbxSuppStockCode"
        Me.tbxSuppStockCode.Size = New System.Drawing.Size(184, 20)
        Me.tbxSuppStockCode.TabIndex = 1
        Me.tbxSuppStockCode.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(176, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Cost / Item"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Supplier"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCostPerOrderUnit
        '
        Me.tbxCostPerOrderUnit.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCostPerOrderUnit.Location = New System.Drawing.Point(104, 88)
        Me.tbxCostPerOrderUnit.Name = "tbxCostPerOrderUnit"
        Me.tbxCostPerOrderUnit.Size = New System.Drawing.Size(64, 20)
        Me.tbxCostPerOrderUnit.TabIndex = 2
        Me.tbxCostPerOrderUnit.Text = "R 0.00"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Supplier Stock Code"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Cost / Order Unit"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 24)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "No# Of Items / Order Unit"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCostPerItem
        '
        Me.tbxCostPerItem.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCostPerItem.Location = New System.Drawing.Point(224, 88)
        Me.tbxCostPerItem.Name = "tbxCostPerItem"
        Me.tbxCostPerItem.Size = New System.Drawing.Size(64, 20)
        Me.tbxCostPerItem.TabIndex = 3
        Me.tbxCostPerItem.Text = "R 0.00"
        '
        'grpComments
        '
        Me.grpComments.BackColor = System.Drawing.SystemColors.Control
        Me.grpComments.Controls.Add(Me.Label17)
        Me.grpComments.Controls.Add(Me.TextBox3)
        Me.grpComments.Controls.Add(Me.tbxComments)
        Me.grpComments.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpComments.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpComments.Location = New System.Drawing.Point(8, 328)
        Me.grpComments.Name = "grpComments"
        Me.grpComments.Size = New System.Drawing.Size(472, 72)
        Me.grpComments.TabIndex = 3
        Me.grpComments.TabStop = False
        Me.grpComments.Text = "Comments"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 24)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "No# Of Items / Order Unit"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(104, 120)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(64, 20)
        Me.TextBox3.TabIndex = 1
        Me.TextBox3.Text = ""
        '
        'tbxComments
        '
        Me.tbxComments.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxComments.Location = New System.Drawing.Point(8, 16)
        Me.tbxComments.Multiline = True
        Me.tbxComments.Name = "tbxComments"
        Me.tbxComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxComments.Size = New System.Drawing.Size(456, 48)
        Me.tbxComments.TabIndex = 0
        Me.tbxComments.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky\Photos\Covers"
        Me.OpenFileDialog1.Title = "Open Cover Picture"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmProd_Add_Products
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(490, 440)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        HelpProvider1.SetHelpKeyword(Me, "Prod_Add_Products.htm")
        HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmProd_Add_Products"
        HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Products"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpPic.ResumeLayout(False)
        Me.grpProdDescription.ResumeLayout(False)
        Me.grpStock.ResumeLayout(False)
        CType(Me.numCurrStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numReOrderLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOrderToLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSuppInfo.ResumeLayout(False)
        CType(Me.numNoItemsPerUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpComments.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Protected Friend WithEvents grpProdDescription As NETXP.Controls.XPGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Protected Friend WithEvents grpSuppInfo As NETXP.Controls.XPGroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grpPic As NETXP.Controls.XPGroupBox
    Public WithEvents picProdPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents tbxProdName As System.Windows.Forms.TextBox
    Friend WithEvents tbxRefNo As System.Windows.Forms.TextBox
    Friend WithEvents cmbSuppName As System.Windows.Forms.ComboBox
    Friend WithEvents tbxSuppStockCode As System.Windows.Forms.TextBox
    Friend WithEvents tbxCostPerOrderUnit As System.Windows.Forms.TextBox
    Friend WithEvents tbxCostPerItem As System.Windows.Forms.TextBox
    Friend WithEvents tbxSellPrice As System.Windows.Forms.TextBox
    Friend WithEvents cmbProdType As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdAddPicture As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdNew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdsep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents tbxComments As System.Windows.Forms.TextBox
    Friend WithEvents numNoItemsPerUnit As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCurrStock As System.Windows.Forms.NumericUpDown
    Friend WithEvents numReOrderLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents numOrderToLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbApplyTax As NETXP.Controls.XPCheckBox
    Protected Friend WithEvents grpStock As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents grpComments As NETXP.Controls.XPGroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
