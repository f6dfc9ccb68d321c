Partial Public Class frmContractPayment
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lblAccountHolder As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblIDNO As System.Windows.Forms.Label
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentPlan As System.Windows.Forms.Label
    Friend WithEvents cmbPlanName As System.Windows.Forms.ComboBox
    Friend WithEvents cmdClose2 As System.Windows.Forms.Button
    Friend WithEvents cmdSave2 As System.Windows.Forms.Button
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSaveAndClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents contxtmnuShortcuts As System.Windows.Forms.ContextMenu
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbxTender As System.Windows.Forms.TextBox
    Friend WithEvents tbxChange As System.Windows.Forms.Label
    Friend WithEvents tbxAmount As System.Windows.Forms.TextBox
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents grpCurrentContract As NETXP.Controls.XPGroupBox
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAndClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmContractPayment))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.contxtmnuShortcuts = New System.Windows.Forms.ContextMenu
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuSaveAndClose = New System.Windows.Forms.MenuItem
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSaveAndClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblBalance = New System.Windows.Forms.Label
        Me.lblAccountHolder = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblRefNo = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblIDNO = New System.Windows.Forms.Label
        Me.cmbPlanName = New System.Windows.Forms.ComboBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCurrentPlan = New System.Windows.Forms.Label
        Me.cmdClose2 = New System.Windows.Forms.Button
        Me.cmdSave2 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbxTender = New System.Windows.Forms.TextBox
        Me.tbxChange = New System.Windows.Forms.Label
        Me.tbxAmount = New System.Windows.Forms.TextBox
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpCurrentContract = New NETXP.Controls.XPGroupBox
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.grpCurrentContract.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.ContextMenu = Me.contxtmnuShortcuts
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdSaveAndClose})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(498, 39)
        Me.CommandBar1.TabIndex = 1
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'contxtmnuShortcuts
        '
        Me.contxtmnuShortcuts.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose, Me.MenuItem1, Me.mnuSave, Me.mnuSaveAndClose})
        '
        'mnuClose
        '
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "Close"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 2
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.ShowShortcut = False
        Me.mnuSave.Text = "Save"
        '
        'mnuSaveAndClose
        '
        Me.mnuSaveAndClose.Index = 3
        Me.mnuSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.mnuSaveAndClose.Text = "Save And Close"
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
        'cmdSaveAndClose
        '
        Me.cmdSaveAndClose.Image = CType(resources.GetObject("cmdSaveAndClose.Image"), System.Drawing.Image)
        Me.cmdSaveAndClose.ShowText = True
        Me.cmdSaveAndClose.Text = "Save And Close"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(248, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Current Balance:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Black
        Me.lblBalance.Location = New System.Drawing.Point(352, 24)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(96, 24)
        Me.lblBalance.TabIndex = 0
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccountHolder
        '
        Me.lblAccountHolder.BackColor = System.Drawing.Color.Transparent
        Me.lblAccountHolder.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountHolder.Location = New System.Drawing.Point(240, 24)
        Me.lblAccountHolder.Name = "lblAccountHolder"
        Me.lblAccountHolder.Size = New System.Drawing.Size(120, 23)
        Me.lblAccountHolder.TabIndex = 1
        Me.lblAccountHolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(136, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Account Holder:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRefNo
        '
        Me.lblRefNo.BackColor = System.Drawing.Color.Transparent
        Me.lblRefNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.Location = New System.Drawing.Point(240, 56)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(120, 23)
        Me.lblRefNo.TabIndex = 1
        Me.lblRefNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(136, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Customer No:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(136, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Address:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(240, 120)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(240, 24)
        Me.lblAddress.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(136, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ID Number:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIDNO
        '
        Me.lblIDNO.BackColor = System.Drawing.Color.Transparent
        Me.lblIDNO.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNO.Location = New System.Drawing.Point(240, 88)
        Me.lblIDNO.Name = "lblIDNO"
        Me.lblIDNO.Size = New System.Drawing.Size(136, 23)
        Me.lblIDNO.TabIndex = 1
        Me.lblIDNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPlanName
        '
        Me.cmbPlanName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlanName.Location = New System.Drawing.Point(80, 8)
        Me.cmbPlanName.MaxDropDownItems = 10
        Me.cmbPlanName.Name = "cmbPlanName"
        Me.cmbPlanName.Size = New System.Drawing.Size(104, 24)
        Me.cmbPlanName.TabIndex = 1
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(16, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(112, 120)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Current Plan:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentPlan
        '
        Me.lblCurrentPlan.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentPlan.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentPlan.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentPlan.Location = New System.Drawing.Point(112, 24)
        Me.lblCurrentPlan.Name = "lblCurrentPlan"
        Me.lblCurrentPlan.Size = New System.Drawing.Size(112, 24)
        Me.lblCurrentPlan.TabIndex = 0
        Me.lblCurrentPlan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.Location = New System.Drawing.Point(600, 48)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.TabIndex = 13
        Me.cmdClose2.Text = "Close"
        '
        'cmdSave2
        '
        Me.cmdSave2.Location = New System.Drawing.Point(600, 80)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.TabIndex = 13
        Me.cmdSave2.Text = "Save"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.tbxTender)
        Me.Panel1.Controls.Add(Me.tbxChange)
        Me.Panel1.Controls.Add(Me.cmbPlanName)
        Me.Panel1.Controls.Add(Me.tbxAmount)
        Me.Panel1.Location = New System.Drawing.Point(0, 264)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 104)
        Me.Panel1.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(16, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Plan"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(16, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 23)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Amount"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(192, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Tender"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(192, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Change"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTender
        '
        Me.tbxTender.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTender.ForeColor = System.Drawing.Color.Black
        Me.tbxTender.Location = New System.Drawing.Point(256, 8)
        Me.tbxTender.Name = "tbxTender"
        Me.tbxTender.Size = New System.Drawing.Size(104, 29)
        Me.tbxTender.TabIndex = 3
        Me.tbxTender.Text = ""
        Me.tbxTender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbxChange
        '
        Me.tbxChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxChange.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxChange.ForeColor = System.Drawing.Color.Black
        Me.tbxChange.Location = New System.Drawing.Point(256, 48)
        Me.tbxChange.Name = "tbxChange"
        Me.tbxChange.Size = New System.Drawing.Size(104, 23)
        Me.tbxChange.TabIndex = 1
        Me.tbxChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxAmount
        '
        Me.tbxAmount.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAmount.ForeColor = System.Drawing.Color.Black
        Me.tbxAmount.Location = New System.Drawing.Point(80, 40)
        Me.tbxAmount.Name = "tbxAmount"
        Me.tbxAmount.Size = New System.Drawing.Size(104, 29)
        Me.tbxAmount.TabIndex = 2
        Me.tbxAmount.Text = ""
        Me.tbxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpCurrentContract)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 38)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(512, 226)
        Me.BlendPanel1.TabIndex = 19
        '
        'grpCurrentContract
        '
        Me.grpCurrentContract.BackColor = System.Drawing.SystemColors.Control
        Me.grpCurrentContract.Controls.Add(Me.Label7)
        Me.grpCurrentContract.Controls.Add(Me.lblCurrentPlan)
        Me.grpCurrentContract.Controls.Add(Me.Label6)
        Me.grpCurrentContract.Controls.Add(Me.lblBalance)
        Me.grpCurrentContract.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCurrentContract.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCurrentContract.Location = New System.Drawing.Point(16, 168)
        Me.grpCurrentContract.Name = "grpCurrentContract"
        Me.grpCurrentContract.Size = New System.Drawing.Size(480, 56)
        Me.grpCurrentContract.TabIndex = 3
        Me.grpCurrentContract.TabStop = False
        Me.grpCurrentContract.Text = "Current Contract"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.Controls.Add(Me.Label8)
        Me.XpGroupBox1.Controls.Add(Me.lblAccountHolder)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.lblRefNo)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.lblIDNO)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.lblAddress)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(488, 152)
        Me.XpGroupBox1.TabIndex = 2
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Account Holder"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmContractPayment
        '
        Me.AcceptButton = Me.cmdSave2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(498, 368)
        Me.ContextMenu = Me.contxtmnuShortcuts
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdClose2)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.cmdSave2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_New_Contract_Payment.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContractPayment"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contract Payments"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpCurrentContract.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
