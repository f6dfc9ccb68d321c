Partial Class frmCustomerEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbxComments As System.Windows.Forms.TextBox
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdEdit As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdCapturePhoto As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdBrowse As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave2 As System.Windows.Forms.Button
    Friend WithEvents cmdCancel2 As System.Windows.Forms.Button
    Friend WithEvents contxtMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCapturePhoto As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBrowse As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthRenters As System.Windows.Forms.MenuItem
    Friend WithEvents imgList_Customers As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdAddRenters As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents lstviewAuth_Renters As System.Windows.Forms.ListView
    Friend WithEvents tbxPIN As System.Windows.Forms.TextBox
    Friend WithEvents chbActivate_Acc As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbxSurname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxIDNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxCustAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblPhotoPath As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbxCellNo As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbxOfficeTel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxEMail As System.Windows.Forms.TextBox
    Friend WithEvents tbxHomeTel As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbxFaxNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grpCustomerType As NETXP.Controls.XPGroupBox
    Friend WithEvents cmbCustType As System.Windows.Forms.ComboBox
    Friend WithEvents chbContractCust As NETXP.Controls.XPCheckBox
    Friend WithEvents grpCustomerInfo As NETXP.Controls.XPGroupBox
    Friend WithEvents grpAccType As NETXP.Controls.XPGroupBox
    Friend WithEvents grpPin As NETXP.Controls.XPGroupBox
    Friend WithEvents grpAccStatus As NETXP.Controls.XPGroupBox
    Friend WithEvents grpAuthRenters As NETXP.Controls.XPGroupBox
    Friend WithEvents cmbPlanName As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbxDOB As AxMSMask.AxMaskEdBox
    Friend WithEvents ImgNoPhoto As NETXP.Components.ImageStore
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomerEdit))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdEdit = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdCapturePhoto = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdBrowse = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddRenters = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.contxtMenu = New System.Windows.Forms.ContextMenu
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuCapturePhoto = New System.Windows.Forms.MenuItem
        Me.mnuBrowse = New System.Windows.Forms.MenuItem
        Me.mnuAuthRenters = New System.Windows.Forms.MenuItem
        Me.imgList_Customers = New System.Windows.Forms.ImageList(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbxComments = New System.Windows.Forms.TextBox
        Me.cmdSave2 = New System.Windows.Forms.Button
        Me.cmdCancel2 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.grpAuthRenters = New NETXP.Controls.XPGroupBox
        Me.lstviewAuth_Renters = New System.Windows.Forms.ListView
        Me.grpPin = New NETXP.Controls.XPGroupBox
        Me.tbxPIN = New System.Windows.Forms.TextBox
        Me.grpAccStatus = New NETXP.Controls.XPGroupBox
        Me.chbActivate_Acc = New NETXP.Controls.XPCheckBox
        Me.grpAccType = New NETXP.Controls.XPGroupBox
        Me.cmbPlanName = New System.Windows.Forms.ComboBox
        Me.chbContractCust = New NETXP.Controls.XPCheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpCustomerType = New NETXP.Controls.XPGroupBox
        Me.cmbCustType = New System.Windows.Forms.ComboBox
        Me.grpCustomerInfo = New NETXP.Controls.XPGroupBox
        Me.tbxDOB = New AxMSMask.AxMaskEdBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbxSurname = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxIDNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxCustAddress = New System.Windows.Forms.TextBox
        Me.lblPhotoPath = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbxCellNo = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbxOfficeTel = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbxEMail = New System.Windows.Forms.TextBox
        Me.tbxHomeTel = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxFaxNo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ImgNoPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAuthRenters.SuspendLayout()
        Me.grpPin.SuspendLayout()
        Me.grpAccStatus.SuspendLayout()
        Me.grpAccType.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.grpCustomerType.SuspendLayout()
        Me.grpCustomerInfo.SuspendLayout()
        CType(Me.tbxDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 16339
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem1, Me.cmdEdit, Me.CommandBarSeparatorItem2, Me.cmdSave, Me.CommandBarSeparatorItem3, Me.cmdCapturePhoto, Me.CommandBarSeparatorItem4, Me.cmdBrowse, Me.CommandBarSeparatorItem5, Me.cmdAddRenters})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(706, 39)
        Me.CommandBar1.TabIndex = 0
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Close"
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"), System.Drawing.Image)
        Me.cmdEdit.PadHorizontal = 10
        Me.cmdEdit.ShowText = True
        Me.cmdEdit.Text = "Edit"
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdCapturePhoto
        '
        Me.cmdCapturePhoto.Enabled = False
        Me.cmdCapturePhoto.Image = CType(resources.GetObject("cmdCapturePhoto.Image"), System.Drawing.Image)
        Me.cmdCapturePhoto.ShowText = True
        Me.cmdCapturePhoto.Text = "Capture Photo"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Enabled = False
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.ShowText = True
        Me.cmdBrowse.Text = "Browse..."
        '
        'cmdAddRenters
        '
        Me.cmdAddRenters.Enabled = False
        Me.cmdAddRenters.ShowText = True
        Me.cmdAddRenters.Text = "Authorized Renters"
        '
        'contxtMenu
        '
        Me.contxtMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEdit, Me.mnuSave, Me.mnuCapturePhoto, Me.mnuBrowse, Me.mnuAuthRenters})
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 0
        Me.mnuEdit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.mnuEdit.Text = "Edit"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 1
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.Text = "Save"
        '
        'mnuCapturePhoto
        '
        Me.mnuCapturePhoto.Index = 2
        Me.mnuCapturePhoto.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.mnuCapturePhoto.Text = "Capture Photo"
        '
        'mnuBrowse
        '
        Me.mnuBrowse.Index = 3
        Me.mnuBrowse.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.mnuBrowse.Text = "Browse"
        '
        'mnuAuthRenters
        '
        Me.mnuAuthRenters.Index = 4
        Me.mnuAuthRenters.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuAuthRenters.Text = "Add Renters"
        '
        'imgList_Customers
        '
        Me.imgList_Customers.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Customers.ImageSize = New System.Drawing.Size(70, 70)
        Me.imgList_Customers.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(16, 376)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 24)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Comments"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxComments
        '
        Me.tbxComments.Location = New System.Drawing.Point(96, 376)
        Me.tbxComments.Multiline = True
        Me.tbxComments.Name = "tbxComments"
        Me.tbxComments.ReadOnly = True
        Me.tbxComments.Size = New System.Drawing.Size(464, 24)
        Me.tbxComments.TabIndex = 6
        Me.tbxComments.Text = ""
        '
        'cmdSave2
        '
        Me.cmdSave2.Location = New System.Drawing.Point(760, 64)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.TabIndex = 10
        Me.cmdSave2.Text = "Save"
        '
        'cmdCancel2
        '
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.Location = New System.Drawing.Point(760, 96)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.TabIndex = 10
        Me.cmdCancel2.Text = "Cancel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky\Photos\Customers"
        Me.OpenFileDialog1.Title = "Open Customer Photo"
        '
        'grpAuthRenters
        '
        Me.grpAuthRenters.BackColor = System.Drawing.SystemColors.Control
        Me.grpAuthRenters.Controls.Add(Me.lstviewAuth_Renters)
        Me.grpAuthRenters.Enabled = False
        Me.grpAuthRenters.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAuthRenters.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAuthRenters.Location = New System.Drawing.Point(8, 248)
        Me.grpAuthRenters.Name = "grpAuthRenters"
        Me.grpAuthRenters.Size = New System.Drawing.Size(400, 120)
        Me.grpAuthRenters.TabIndex = 1
        Me.grpAuthRenters.TabStop = False
        Me.grpAuthRenters.Text = "Authorized Renters"
        '
        'lstviewAuth_Renters
        '
        Me.lstviewAuth_Renters.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewAuth_Renters.LargeImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.Location = New System.Drawing.Point(8, 16)
        Me.lstviewAuth_Renters.Name = "lstviewAuth_Renters"
        Me.lstviewAuth_Renters.Size = New System.Drawing.Size(384, 96)
        Me.lstviewAuth_Renters.StateImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.TabIndex = 0
        '
        'grpPin
        '
        Me.grpPin.BackColor = System.Drawing.SystemColors.Control
        Me.grpPin.Controls.Add(Me.tbxPIN)
        Me.grpPin.Enabled = False
        Me.grpPin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPin.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPin.Location = New System.Drawing.Point(568, 360)
        Me.grpPin.Name = "grpPin"
        Me.grpPin.Size = New System.Drawing.Size(128, 40)
        Me.grpPin.TabIndex = 5
        Me.grpPin.TabStop = False
        Me.grpPin.Text = "Pin Number"
        '
        'tbxPIN
        '
        Me.tbxPIN.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPIN.Location = New System.Drawing.Point(8, 16)
        Me.tbxPIN.Name = "tbxPIN"
        Me.tbxPIN.Size = New System.Drawing.Size(112, 20)
        Me.tbxPIN.TabIndex = 0
        Me.tbxPIN.Text = ""
        '
        'grpAccStatus
        '
        Me.grpAccStatus.BackColor = System.Drawing.SystemColors.Control
        Me.grpAccStatus.Controls.Add(Me.chbActivate_Acc)
        Me.grpAccStatus.Enabled = False
        Me.grpAccStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAccStatus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccStatus.Location = New System.Drawing.Point(568, 248)
        Me.grpAccStatus.Name = "grpAccStatus"
        Me.grpAccStatus.Size = New System.Drawing.Size(128, 48)
        Me.grpAccStatus.TabIndex = 3
        Me.grpAccStatus.TabStop = False
        Me.grpAccStatus.Text = "Account Status"
        '
        'chbActivate_Acc
        '
        Me.chbActivate_Acc.BackColor = System.Drawing.Color.Transparent
        Me.chbActivate_Acc.Checked = True
        Me.chbActivate_Acc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbActivate_Acc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbActivate_Acc.Location = New System.Drawing.Point(8, 24)
        Me.chbActivate_Acc.Name = "chbActivate_Acc"
        Me.chbActivate_Acc.Size = New System.Drawing.Size(112, 24)
        Me.chbActivate_Acc.TabIndex = 0
        Me.chbActivate_Acc.Text = "Activate Account"
        '
        'grpAccType
        '
        Me.grpAccType.BackColor = System.Drawing.SystemColors.Control
        Me.grpAccType.Controls.Add(Me.cmbPlanName)
        Me.grpAccType.Controls.Add(Me.chbContractCust)
        Me.grpAccType.Controls.Add(Me.Label11)
        Me.grpAccType.Enabled = False
        Me.grpAccType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAccType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccType.Location = New System.Drawing.Point(416, 248)
        Me.grpAccType.Name = "grpAccType"
        Me.grpAccType.Size = New System.Drawing.Size(144, 104)
        Me.grpAccType.TabIndex = 2
        Me.grpAccType.TabStop = False
        Me.grpAccType.Text = "Account Type"
        '
        'cmbPlanName
        '
        Me.cmbPlanName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlanName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlanName.Location = New System.Drawing.Point(8, 72)
        Me.cmbPlanName.MaxDropDownItems = 10
        Me.cmbPlanName.Name = "cmbPlanName"
        Me.cmbPlanName.Size = New System.Drawing.Size(128, 24)
        Me.cmbPlanName.TabIndex = 1
        '
        'chbContractCust
        '
        Me.chbContractCust.BackColor = System.Drawing.Color.Transparent
        Me.chbContractCust.Checked = True
        Me.chbContractCust.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbContractCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbContractCust.Location = New System.Drawing.Point(8, 24)
        Me.chbContractCust.Name = "chbContractCust"
        Me.chbContractCust.Size = New System.Drawing.Size(128, 24)
        Me.chbContractCust.TabIndex = 0
        Me.chbContractCust.Text = "Contract Customer"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Select Plan"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpCustomerType)
        Me.BlendPanel1.Controls.Add(Me.grpCustomerInfo)
        Me.BlendPanel1.Controls.Add(Me.grpAuthRenters)
        Me.BlendPanel1.Controls.Add(Me.grpAccType)
        Me.BlendPanel1.Controls.Add(Me.grpAccStatus)
        Me.BlendPanel1.Controls.Add(Me.tbxComments)
        Me.BlendPanel1.Controls.Add(Me.Label10)
        Me.BlendPanel1.Controls.Add(Me.grpPin)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(706, 409)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpCustomerType
        '
        Me.grpCustomerType.BackColor = System.Drawing.SystemColors.Control
        Me.grpCustomerType.Controls.Add(Me.cmbCustType)
        Me.grpCustomerType.Enabled = False
        Me.grpCustomerType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCustomerType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustomerType.Location = New System.Drawing.Point(568, 304)
        Me.grpCustomerType.Name = "grpCustomerType"
        Me.grpCustomerType.Size = New System.Drawing.Size(128, 48)
        Me.grpCustomerType.TabIndex = 4
        Me.grpCustomerType.TabStop = False
        Me.grpCustomerType.Text = "Customer Type"
        '
        'cmbCustType
        '
        Me.cmbCustType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCustType.Location = New System.Drawing.Point(8, 16)
        Me.cmbCustType.MaxDropDownItems = 10
        Me.cmbCustType.Name = "cmbCustType"
        Me.cmbCustType.Size = New System.Drawing.Size(112, 24)
        Me.cmbCustType.TabIndex = 0
        '
        'grpCustomerInfo
        '
        Me.grpCustomerInfo.BackColor = System.Drawing.SystemColors.Control
        Me.grpCustomerInfo.Controls.Add(Me.tbxDOB)
        Me.grpCustomerInfo.Controls.Add(Me.Label1)
        Me.grpCustomerInfo.Controls.Add(Me.Label16)
        Me.grpCustomerInfo.Controls.Add(Me.tbxName)
        Me.grpCustomerInfo.Controls.Add(Me.Label15)
        Me.grpCustomerInfo.Controls.Add(Me.tbxSurname)
        Me.grpCustomerInfo.Controls.Add(Me.Label3)
        Me.grpCustomerInfo.Controls.Add(Me.Label4)
        Me.grpCustomerInfo.Controls.Add(Me.tbxIDNo)
        Me.grpCustomerInfo.Controls.Add(Me.Label5)
        Me.grpCustomerInfo.Controls.Add(Me.picCustPhoto)
        Me.grpCustomerInfo.Controls.Add(Me.Label17)
        Me.grpCustomerInfo.Controls.Add(Me.Label18)
        Me.grpCustomerInfo.Controls.Add(Me.Label2)
        Me.grpCustomerInfo.Controls.Add(Me.tbxCustAddress)
        Me.grpCustomerInfo.Controls.Add(Me.lblPhotoPath)
        Me.grpCustomerInfo.Controls.Add(Me.Label7)
        Me.grpCustomerInfo.Controls.Add(Me.tbxCellNo)
        Me.grpCustomerInfo.Controls.Add(Me.Label12)
        Me.grpCustomerInfo.Controls.Add(Me.tbxOfficeTel)
        Me.grpCustomerInfo.Controls.Add(Me.Label6)
        Me.grpCustomerInfo.Controls.Add(Me.tbxEMail)
        Me.grpCustomerInfo.Controls.Add(Me.tbxHomeTel)
        Me.grpCustomerInfo.Controls.Add(Me.Label8)
        Me.grpCustomerInfo.Controls.Add(Me.tbxFaxNo)
        Me.grpCustomerInfo.Controls.Add(Me.Label9)
        Me.grpCustomerInfo.Enabled = False
        Me.grpCustomerInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCustomerInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustomerInfo.Location = New System.Drawing.Point(8, 8)
        Me.grpCustomerInfo.Name = "grpCustomerInfo"
        Me.grpCustomerInfo.Size = New System.Drawing.Size(688, 232)
        Me.grpCustomerInfo.TabIndex = 0
        Me.grpCustomerInfo.TabStop = False
        Me.grpCustomerInfo.Text = "Customer Information"
        '
        'tbxDOB
        '
        Me.tbxDOB.ContainingControl = Me
        Me.tbxDOB.Location = New System.Drawing.Point(336, 48)
        Me.tbxDOB.Name = "tbxDOB"
        Me.tbxDOB.Mask = "##/##/####"
        Me.tbxDOB.OcxState = CType(resources.GetObject("tbxDOB.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tbxDOB.Size = New System.Drawing.Size(120, 23)
        Me.tbxDOB.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(216, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "*"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxName
        '
        Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxName.Location = New System.Drawing.Point(112, 16)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(104, 20)
        Me.tbxName.TabIndex = 0
        Me.tbxName.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(216, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "*"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSurname
        '
        Me.tbxSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSurname.Location = New System.Drawing.Point(112, 48)
        Me.tbxSurname.Name = "tbxSurname"
        Me.tbxSurname.Size = New System.Drawing.Size(104, 20)
        Me.tbxSurname.TabIndex = 1
        Me.tbxSurname.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(248, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Date Of Birth"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(248, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ID Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxIDNo
        '
        Me.tbxIDNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxIDNo.Location = New System.Drawing.Point(336, 16)
        Me.tbxIDNo.Name = "tbxIDNo"
        Me.tbxIDNo.Size = New System.Drawing.Size(120, 20)
        Me.tbxIDNo.TabIndex = 2
        Me.tbxIDNo.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Surname"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(496, 16)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(168, 152)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(456, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "*"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Location = New System.Drawing.Point(456, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "*"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCustAddress
        '
        Me.tbxCustAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCustAddress.Location = New System.Drawing.Point(112, 80)
        Me.tbxCustAddress.Multiline = True
        Me.tbxCustAddress.Name = "tbxCustAddress"
        Me.tbxCustAddress.Size = New System.Drawing.Size(344, 48)
        Me.tbxCustAddress.TabIndex = 4
        Me.tbxCustAddress.Text = ""
        '
        'lblPhotoPath
        '
        Me.lblPhotoPath.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhotoPath.Location = New System.Drawing.Point(496, 192)
        Me.lblPhotoPath.Name = "lblPhotoPath"
        Me.lblPhotoPath.Size = New System.Drawing.Size(176, 24)
        Me.lblPhotoPath.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(248, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Office Number"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCellNo
        '
        Me.tbxCellNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCellNo.Location = New System.Drawing.Point(336, 136)
        Me.tbxCellNo.Name = "tbxCellNo"
        Me.tbxCellNo.Size = New System.Drawing.Size(120, 20)
        Me.tbxCellNo.TabIndex = 6
        Me.tbxCellNo.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(248, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Cell Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxOfficeTel
        '
        Me.tbxOfficeTel.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOfficeTel.Location = New System.Drawing.Point(336, 168)
        Me.tbxOfficeTel.Name = "tbxOfficeTel"
        Me.tbxOfficeTel.Size = New System.Drawing.Size(120, 20)
        Me.tbxOfficeTel.TabIndex = 8
        Me.tbxOfficeTel.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Home Tel"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxEMail
        '
        Me.tbxEMail.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxEMail.Location = New System.Drawing.Point(112, 200)
        Me.tbxEMail.Name = "tbxEMail"
        Me.tbxEMail.Size = New System.Drawing.Size(344, 20)
        Me.tbxEMail.TabIndex = 9
        Me.tbxEMail.Text = ""
        '
        'tbxHomeTel
        '
        Me.tbxHomeTel.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxHomeTel.Location = New System.Drawing.Point(112, 136)
        Me.tbxHomeTel.Name = "tbxHomeTel"
        Me.tbxHomeTel.Size = New System.Drawing.Size(104, 20)
        Me.tbxHomeTel.TabIndex = 5
        Me.tbxHomeTel.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(16, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Fax Number"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxFaxNo
        '
        Me.tbxFaxNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxFaxNo.Location = New System.Drawing.Point(112, 168)
        Me.tbxFaxNo.Name = "tbxFaxNo"
        Me.tbxFaxNo.Size = New System.Drawing.Size(104, 20)
        Me.tbxFaxNo.TabIndex = 7
        Me.tbxFaxNo.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "E-Mail Address"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImgNoPhoto
        '
        Me.ImgNoPhoto.Image = CType(resources.GetObject("ImgNoPhoto.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomerEdit
        '
        Me.AcceptButton = Me.cmdSave2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(706, 448)
        Me.ContextMenu = Me.contxtMenu
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.cmdSave2)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.cmdCancel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Edit_Customer.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomerEdit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Customer Details"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAuthRenters.ResumeLayout(False)
        Me.grpPin.ResumeLayout(False)
        Me.grpAccStatus.ResumeLayout(False)
        Me.grpAccType.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpCustomerType.ResumeLayout(False)
        Me.grpCustomerInfo.ResumeLayout(False)
        CType(Me.tbxDOB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
