Partial Class frmRentals_TransferToStock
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

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents grpEnterTagNo As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdFindnAdd As VbPowerPack.ImageButton
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbxCostPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxRentalType As System.Windows.Forms.TextBox
    Friend WithEvents cmdTransfer As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chbAvtive As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxRentalStatus As System.Windows.Forms.TextBox
    Public WithEvents picCover As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxSellPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxItemTagNo As System.Windows.Forms.TextBox
    Friend WithEvents tbxItemID As System.Windows.Forms.TextBox
    Friend WithEvents tbxNewRef As System.Windows.Forms.TextBox
    Friend WithEvents grpProdDetails As NETXP.Controls.XPGroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_TransferToStock))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdTransfer = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox()
        Me.chbAvtive = New NETXP.Controls.XPCheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbxCostPrice = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxTitle = New System.Windows.Forms.TextBox()
        Me.tbxRentalType = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbxRentalStatus = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbxItemID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbxItemTagNo = New System.Windows.Forms.TextBox()
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox()
        Me.picCover = New System.Windows.Forms.PictureBox()
        Me.grpEnterTagNo = New NETXP.Controls.XPGroupBox()
        Me.cmdFindnAdd = New VbPowerPack.ImageButton()
        Me.tbxTagNo = New System.Windows.Forms.TextBox()
        Me.grpProdDetails = New NETXP.Controls.XPGroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbxNewRef = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbxSellPrice = New System.Windows.Forms.TextBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
        Me.grpEnterTagNo.SuspendLayout()
        Me.grpProdDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.AllowClose = False
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdTransfer, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(480, 37)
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
        'cmdTransfer
        '
        Me.cmdTransfer.PadHorizontal = 10
        Me.cmdTransfer.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.cmdTransfer.ShowText = True
        Me.cmdTransfer.Text = "Transfer"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel1.Controls.Add(Me.grpEnterTagNo)
        Me.BlendPanel1.Controls.Add(Me.grpProdDetails)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 37)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(480, 305)
        Me.BlendPanel1.TabIndex = 0
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.chbAvtive)
        Me.XpGroupBox1.Controls.Add(Me.Label8)
        Me.XpGroupBox1.Controls.Add(Me.Label12)
        Me.XpGroupBox1.Controls.Add(Me.tbxCostPrice)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.tbxTitle)
        Me.XpGroupBox1.Controls.Add(Me.tbxRentalType)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.tbxRentalStatus)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.tbxItemID)
        Me.XpGroupBox1.Controls.Add(Me.Label6)
        Me.XpGroupBox1.Controls.Add(Me.tbxItemTagNo)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 80)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(272, 152)
        Me.XpGroupBox1.TabIndex = 20
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Item Information"
        '
        'chbAvtive
        '
        Me.chbAvtive.BackColor = System.Drawing.Color.Transparent
        Me.chbAvtive.Enabled = False
        Me.chbAvtive.Location = New System.Drawing.Point(168, 120)
        Me.chbAvtive.Name = "chbAvtive"
        Me.chbAvtive.Size = New System.Drawing.Size(96, 24)
        Me.chbAvtive.TabIndex = 7
        Me.chbAvtive.TabStop = False
        Me.chbAvtive.Text = "Active"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Rental Type"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label12.Text = "Cost Price"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCostPrice
        '
        Me.tbxCostPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCostPrice.Location = New System.Drawing.Point(80, 88)
        Me.tbxCostPrice.Name = "tbxCostPrice"
        Me.tbxCostPrice.ReadOnly = True
        Me.tbxCostPrice.Size = New System.Drawing.Size(80, 23)
        Me.tbxCostPrice.TabIndex = 4
        Me.tbxCostPrice.TabStop = False
        Me.tbxCostPrice.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Title"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTitle
        '
        Me.tbxTitle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTitle.Location = New System.Drawing.Point(80, 24)
        Me.tbxTitle.Name = "tbxTitle"
        Me.tbxTitle.ReadOnly = True
        Me.tbxTitle.Size = New System.Drawing.Size(184, 20)
        Me.tbxTitle.TabIndex = 0
        Me.tbxTitle.TabStop = False
        Me.tbxTitle.Text = ""
        '
        'tbxRentalType
        '
        Me.tbxRentalType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRentalType.Location = New System.Drawing.Point(80, 56)
        Me.tbxRentalType.Name = "tbxRentalType"
        Me.tbxRentalType.ReadOnly = True
        Me.tbxRentalType.Size = New System.Drawing.Size(80, 23)
        Me.tbxRentalType.TabIndex = 4
        Me.tbxRentalType.TabStop = False
        Me.tbxRentalType.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Rental Status"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxRentalStatus
        '
        Me.tbxRentalStatus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRentalStatus.Location = New System.Drawing.Point(80, 120)
        Me.tbxRentalStatus.Name = "tbxRentalStatus"
        Me.tbxRentalStatus.ReadOnly = True
        Me.tbxRentalStatus.Size = New System.Drawing.Size(80, 23)
        Me.tbxRentalStatus.TabIndex = 4
        Me.tbxRentalStatus.TabStop = False
        Me.tbxRentalStatus.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(168, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "No#"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxItemID
        '
        Me.tbxItemID.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxItemID.Location = New System.Drawing.Point(200, 88)
        Me.tbxItemID.Name = "tbxItemID"
        Me.tbxItemID.ReadOnly = True
        Me.tbxItemID.Size = New System.Drawing.Size(64, 23)
        Me.tbxItemID.TabIndex = 4
        Me.tbxItemID.TabStop = False
        Me.tbxItemID.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(168, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 23)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Tag#"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxItemTagNo
        '
        Me.tbxItemTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxItemTagNo.Location = New System.Drawing.Point(200, 56)
        Me.tbxItemTagNo.Name = "tbxItemTagNo"
        Me.tbxItemTagNo.ReadOnly = True
        Me.tbxItemTagNo.Size = New System.Drawing.Size(64, 23)
        Me.tbxItemTagNo.TabIndex = 4
        Me.tbxItemTagNo.TabStop = False
        Me.tbxItemTagNo.Text = ""
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.picCover)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.Location = New System.Drawing.Point(288, 8)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(184, 224)
        Me.XpGroupBox2.TabIndex = 19
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Cover"
        '
        'picCover
        '
        Me.picCover.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCover.BackColor = System.Drawing.Color.White
        Me.picCover.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCover.Location = New System.Drawing.Point(8, 19)
        Me.picCover.Name = "picCover"
        Me.picCover.Size = New System.Drawing.Size(168, 197)
        Me.picCover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCover.TabIndex = 0
        Me.picCover.TabStop = False
        '
        'grpEnterTagNo
        '
        Me.grpEnterTagNo.BackColor = System.Drawing.SystemColors.Control
        Me.grpEnterTagNo.Controls.Add(Me.cmdFindnAdd)
        Me.grpEnterTagNo.Controls.Add(Me.tbxTagNo)
        Me.grpEnterTagNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEnterTagNo.Location = New System.Drawing.Point(8, 8)
        Me.grpEnterTagNo.Name = "grpEnterTagNo"
        Me.grpEnterTagNo.Size = New System.Drawing.Size(272, 64)
        Me.grpEnterTagNo.TabIndex = 0
        Me.grpEnterTagNo.TabStop = False
        Me.grpEnterTagNo.Text = "Enter / Scan Tag Number"
        '
        'cmdFindnAdd
        '
        Me.cmdFindnAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdFindnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFindnAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFindnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindnAdd.HoverImage = CType(resources.GetObject("cmdFindnAdd.HoverImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Location = New System.Drawing.Point(168, 16)
        Me.cmdFindnAdd.Name = "cmdFindnAdd"
        Me.cmdFindnAdd.NormalImage = CType(resources.GetObject("cmdFindnAdd.NormalImage"), System.Drawing.Image)
        Me.cmdFindnAdd.PressedImage = CType(resources.GetObject("cmdFindnAdd.PressedImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Size = New System.Drawing.Size(48, 40)
        Me.cmdFindnAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.Zoom
        Me.cmdFindnAdd.TabIndex = 1
        Me.cmdFindnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTagNo.Location = New System.Drawing.Point(8, 24)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.Size = New System.Drawing.Size(152, 20)
        Me.tbxTagNo.TabIndex = 0
        Me.tbxTagNo.Text = ""
        '
        'grpProdDetails
        '
        Me.grpProdDetails.BackColor = System.Drawing.SystemColors.Control
        Me.grpProdDetails.Controls.Add(Me.Label2)
        Me.grpProdDetails.Controls.Add(Me.tbxNewRef)
        Me.grpProdDetails.Controls.Add(Me.Label4)
        Me.grpProdDetails.Controls.Add(Me.tbxSellPrice)
        Me.grpProdDetails.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpProdDetails.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProdDetails.Location = New System.Drawing.Point(8, 240)
        Me.grpProdDetails.Name = "grpProdDetails"
        Me.grpProdDetails.Size = New System.Drawing.Size(464, 56)
        Me.grpProdDetails.TabIndex = 1
        Me.grpProdDetails.TabStop = False
        Me.grpProdDetails.Text = "Product Information"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(184, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Reference No#"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxNewRef
        '
        Me.tbxNewRef.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewRef.Location = New System.Drawing.Point(272, 24)
        Me.tbxNewRef.Name = "tbxNewRef"
        Me.tbxNewRef.Size = New System.Drawing.Size(80, 23)
        Me.tbxNewRef.TabIndex = 1
        Me.tbxNewRef.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Selling Price"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSellPrice
        '
        Me.tbxSellPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSellPrice.Location = New System.Drawing.Point(96, 24)
        Me.tbxSellPrice.Name = "tbxSellPrice"
        Me.tbxSellPrice.Size = New System.Drawing.Size(80, 23)
        Me.tbxSellPrice.TabIndex = 0
        Me.tbxSellPrice.Text = "R 0.00"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_TransferToStock
        '
        Me.AcceptButton = Me.cmdFindnAdd
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 342)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_Transfer_To_Stock.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRentals_TransferToStock"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Rentals to Stock"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.grpEnterTagNo.ResumeLayout(False)
        Me.grpProdDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
