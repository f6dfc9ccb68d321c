<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_PayFines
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lstviewOutstandingFines As System.Windows.Forms.ListView
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents lblContractCust As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblCellNo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents colmFineNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedBy As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedDTE As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdCalc As VbPowerPack.ImageButton
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents tbxChange As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbxTender As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdPay As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomer_PayFines))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPay = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbxChange = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxTender = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdCalc = New VbPowerPack.ImageButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblSurname = New System.Windows.Forms.Label
        Me.lblIDNumber = New System.Windows.Forms.Label
        Me.lblContractCust = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblBalance = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblCellNo = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lstviewOutstandingFines = New System.Windows.Forms.ListView
        Me.colmFineNumber = New System.Windows.Forms.ColumnHeader
        Me.colmReason = New System.Windows.Forms.ColumnHeader
        Me.colmAmount = New System.Windows.Forms.ColumnHeader
        Me.colmCreatedBy = New System.Windows.Forms.ColumnHeader
        Me.colmCreatedDTE = New System.Windows.Forms.ColumnHeader
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdPay, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(624, 39)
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
        'cmdPay
        '
        Me.cmdPay.Image = CType(resources.GetObject("cmdPay.Image"), System.Drawing.Image)
        Me.cmdPay.PadHorizontal = 10
        Me.cmdPay.ShowText = True
        Me.cmdPay.Text = "Pay"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.Panel1)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.lstviewOutstandingFines)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(624, 399)
        Me.BlendPanel1.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.tbxChange)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.tbxTender)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.cmdCalc)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 296)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(624, 104)
        Me.Panel1.TabIndex = 7
        '
        'tbxChange
        '
        Me.tbxChange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tbxChange.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxChange.ForeColor = System.Drawing.Color.White
        Me.tbxChange.Location = New System.Drawing.Point(184, 72)
        Me.tbxChange.Name = "tbxChange"
        Me.tbxChange.Size = New System.Drawing.Size(104, 23)
        Me.tbxChange.TabIndex = 4
        Me.tbxChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(112, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 23)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Change"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTender
        '
        Me.tbxTender.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTender.ForeColor = System.Drawing.Color.Black
        Me.tbxTender.Location = New System.Drawing.Point(184, 40)
        Me.tbxTender.Name = "tbxTender"
        Me.tbxTender.Size = New System.Drawing.Size(104, 29)
        Me.tbxTender.TabIndex = 2
        Me.tbxTender.Text = ""
        Me.tbxTender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(112, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Tender"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCalc
        '
        Me.cmdCalc.BackColor = System.Drawing.Color.Transparent
        Me.cmdCalc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCalc.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCalc.Location = New System.Drawing.Point(8, 8)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.NormalImage = CType(resources.GetObject("cmdCalc.NormalImage"), System.Drawing.Image)
        Me.cmdCalc.Size = New System.Drawing.Size(88, 88)
        Me.cmdCalc.SizeMode = VbPowerPack.ImageButtonSizeMode.CropDown
        Me.cmdCalc.TabIndex = 1
        Me.cmdCalc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(112, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Total"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotal.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Location = New System.Drawing.Point(184, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(104, 23)
        Me.lblTotal.TabIndex = 0
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.Label2)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.lblName)
        Me.XpGroupBox1.Controls.Add(Me.lblSurname)
        Me.XpGroupBox1.Controls.Add(Me.lblIDNumber)
        Me.XpGroupBox1.Controls.Add(Me.lblContractCust)
        Me.XpGroupBox1.Controls.Add(Me.Label15)
        Me.XpGroupBox1.Controls.Add(Me.lblBalance)
        Me.XpGroupBox1.Controls.Add(Me.Label16)
        Me.XpGroupBox1.Controls.Add(Me.lblCellNo)
        Me.XpGroupBox1.Controls.Add(Me.Label18)
        Me.XpGroupBox1.Controls.Add(Me.lblAddress)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(552, 152)
        Me.XpGroupBox1.TabIndex = 6
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Customer"
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(424, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(120, 120)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 1
        Me.picCustPhoto.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Surname"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(224, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ID Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(224, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Contract Customer"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(104, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(104, 23)
        Me.lblName.TabIndex = 0
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSurname
        '
        Me.lblSurname.BackColor = System.Drawing.Color.Transparent
        Me.lblSurname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurname.Location = New System.Drawing.Point(104, 56)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(104, 23)
        Me.lblSurname.TabIndex = 0
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.Location = New System.Drawing.Point(312, 24)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(104, 23)
        Me.lblIDNumber.TabIndex = 0
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContractCust
        '
        Me.lblContractCust.BackColor = System.Drawing.Color.Transparent
        Me.lblContractCust.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContractCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractCust.Location = New System.Drawing.Point(312, 56)
        Me.lblContractCust.Name = "lblContractCust"
        Me.lblContractCust.Size = New System.Drawing.Size(104, 23)
        Me.lblContractCust.TabIndex = 0
        Me.lblContractCust.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(224, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Balance"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBalance.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(312, 88)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(104, 23)
        Me.lblBalance.TabIndex = 0
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 32)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Cell Number"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNo
        '
        Me.lblCellNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCellNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNo.Location = New System.Drawing.Point(104, 88)
        Me.lblCellNo.Name = "lblCellNo"
        Me.lblCellNo.Size = New System.Drawing.Size(104, 23)
        Me.lblCellNo.TabIndex = 0
        Me.lblCellNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Address"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(104, 120)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(312, 24)
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstviewOutstandingFines
        '
        Me.lstviewOutstandingFines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewOutstandingFines.CheckBoxes = True
        Me.lstviewOutstandingFines.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmFineNumber, Me.colmReason, Me.colmAmount, Me.colmCreatedBy, Me.colmCreatedDTE})
        Me.lstviewOutstandingFines.FullRowSelect = True
        Me.lstviewOutstandingFines.GridLines = True
        Me.lstviewOutstandingFines.Location = New System.Drawing.Point(0, 168)
        Me.lstviewOutstandingFines.Name = "lstviewOutstandingFines"
        Me.lstviewOutstandingFines.Size = New System.Drawing.Size(624, 128)
        Me.lstviewOutstandingFines.TabIndex = 1
        Me.lstviewOutstandingFines.View = System.Windows.Forms.View.Details
        '
        'colmFineNumber
        '
        Me.colmFineNumber.Text = "Number"
        Me.colmFineNumber.Width = 88
        '
        'colmReason
        '
        Me.colmReason.Text = "Reason"
        Me.colmReason.Width = 260
        '
        'colmAmount
        '
        Me.colmAmount.Text = "Amount"
        Me.colmAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colmCreatedBy
        '
        Me.colmCreatedBy.Text = "Created By"
        Me.colmCreatedBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCreatedBy.Width = 108
        '
        'colmCreatedDTE
        '
        Me.colmCreatedDTE.Text = "Created Date"
        Me.colmCreatedDTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCreatedDTE.Width = 99
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomer_PayFines
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 438)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Paying_Fines.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_PayFines"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pay Fine"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
