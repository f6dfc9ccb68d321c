<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomers_Add
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents tbxSurname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxIDNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As NETXP.Controls.XPButton
    Friend WithEvents cmdCancel As NETXP.Controls.XPButton
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdAddPhoto As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAddRenters As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdCancel1 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdOK1 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdAddPhotoFromFile As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents sfdImage As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CommandBarSeparatorItem5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents ImgStoreCustomer As NETXP.Components.ImageStore
    Friend WithEvents lblPhotoPath As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbxCustAddress As System.Windows.Forms.TextBox
    Friend WithEvents tbxHomeTel As System.Windows.Forms.TextBox
    Friend WithEvents tbxCellNo As System.Windows.Forms.TextBox
    Friend WithEvents tbxFaxNo As System.Windows.Forms.TextBox
    Friend WithEvents tbxOfficeTel As System.Windows.Forms.TextBox
    Friend WithEvents tbxEMail As System.Windows.Forms.TextBox
    Friend WithEvents tbxDOB As AxMSMask.AxMaskEdBox
    Friend WithEvents tbxPIN As System.Windows.Forms.TextBox
    Friend WithEvents tbxComments As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdContractPayment As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents chbActivate_Acc As NETXP.Controls.XPCheckBox
    Friend WithEvents lstviewAuth_Renters As System.Windows.Forms.ListView
    Friend WithEvents imglist_Icons As System.Windows.Forms.ImageList
    Friend WithEvents imgList_Customers As System.Windows.Forms.ImageList
    Friend WithEvents CommandBarManager1 As NETXP.Controls.Bars.CommandBarManager
    Friend WithEvents commandBarDockLeft As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents commandBarDockRight As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents commandBarDockTop As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents commandBarDockBottom As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuContractPayment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthRenters As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBrowse As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCapturePhoto As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents XpGroupBox5 As NETXP.Controls.XPGroupBox
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmbCustType As System.Windows.Forms.ComboBox
    Friend WithEvents chbContractCust As NETXP.Controls.XPCheckBox
    Friend WithEvents grpCustomerInfo As NETXP.Controls.XPGroupBox
    Friend WithEvents grpAccType As NETXP.Controls.XPGroupBox
    Friend WithEvents grpAccStatus As NETXP.Controls.XPGroupBox
    Friend WithEvents grpCustomerType As NETXP.Controls.XPGroupBox
    Friend WithEvents grpPin As NETXP.Controls.XPGroupBox
    Public WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents cmbPlanName As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ImgNoPhoto As NETXP.Components.ImageStore
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomers_Add))
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbxDOB = New AxMSMask.AxMaskEdBox
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxSurname = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxIDNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxCustAddress = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbxCellNo = New System.Windows.Forms.TextBox
        Me.tbxHomeTel = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxEMail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbxFaxNo = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbxOfficeTel = New System.Windows.Forms.TextBox
        Me.lblPhotoPath = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbxComments = New System.Windows.Forms.TextBox
        Me.lstviewAuth_Renters = New System.Windows.Forms.ListView
        Me.imgList_Customers = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdOK = New NETXP.Controls.XPButton
        Me.tbxPIN = New System.Windows.Forms.TextBox
        Me.chbActivate_Acc = New NETXP.Controls.XPCheckBox
        Me.cmdCancel = New NETXP.Controls.XPButton
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuCapturePhoto = New System.Windows.Forms.MenuItem
        Me.mnuBrowse = New System.Windows.Forms.MenuItem
        Me.mnuAuthRenters = New System.Windows.Forms.MenuItem
        Me.mnuContractPayment = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.cmdCancel1 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdOK1 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddPhoto = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddPhotoFromFile = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddRenters = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdContractPayment = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.imglist_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgStoreCustomer = New NETXP.Components.ImageStore(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommandBarManager1 = New NETXP.Controls.Bars.CommandBarManager
        Me.commandBarDockBottom = New NETXP.Controls.Bars.CommandBarDock
        Me.commandBarDockLeft = New NETXP.Controls.Bars.CommandBarDock
        Me.commandBarDockRight = New NETXP.Controls.Bars.CommandBarDock
        Me.commandBarDockTop = New NETXP.Controls.Bars.CommandBarDock
        Me.grpCustomerInfo = New NETXP.Controls.XPGroupBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.grpPin = New NETXP.Controls.XPGroupBox
        Me.grpAccStatus = New NETXP.Controls.XPGroupBox
        Me.grpAccType = New NETXP.Controls.XPGroupBox
        Me.cmbPlanName = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chbContractCust = New NETXP.Controls.XPCheckBox
        Me.XpGroupBox5 = New NETXP.Controls.XPGroupBox
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpCustomerType = New NETXP.Controls.XPGroupBox
        Me.cmbCustType = New System.Windows.Forms.ComboBox
        Me.ImgNoPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.tbxDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.commandBarDockTop.SuspendLayout()
        Me.grpCustomerInfo.SuspendLayout()
        Me.grpPin.SuspendLayout()
        Me.grpAccStatus.SuspendLayout()
        Me.grpAccType.SuspendLayout()
        Me.XpGroupBox5.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.grpCustomerType.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ToolTip1.SetToolTip(Me.Label15, "This field is required")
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
        Me.ToolTip1.SetToolTip(Me.tbxDOB, "The customers date of birth (Optional)")
        '
        'tbxName
        '
        Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxName.Location = New System.Drawing.Point(112, 16)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(104, 20)
        Me.tbxName.TabIndex = 0
        Me.tbxName.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxName, "Customer First Name")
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
        'tbxSurname
        '
        Me.tbxSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSurname.Location = New System.Drawing.Point(112, 48)
        Me.tbxSurname.Name = "tbxSurname"
        Me.tbxSurname.Size = New System.Drawing.Size(104, 20)
        Me.tbxSurname.TabIndex = 1
        Me.tbxSurname.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxSurname, "The customers surname")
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
        Me.ToolTip1.SetToolTip(Me.tbxIDNo, "The customers ID number (Required)")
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
        'tbxCustAddress
        '
        Me.tbxCustAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCustAddress.Location = New System.Drawing.Point(112, 80)
        Me.tbxCustAddress.Multiline = True
        Me.tbxCustAddress.Name = "tbxCustAddress"
        Me.tbxCustAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxCustAddress.Size = New System.Drawing.Size(344, 48)
        Me.tbxCustAddress.TabIndex = 4
        Me.tbxCustAddress.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxCustAddress, "The customers home address")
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
        Me.ToolTip1.SetToolTip(Me.tbxCellNo, "The Customers Cell number. This entry must start with the country code e.g. +27 (Optional)")
        '
        'tbxHomeTel
        '
        Me.tbxHomeTel.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxHomeTel.Location = New System.Drawing.Point(112, 136)
        Me.tbxHomeTel.Name = "tbxHomeTel"
        Me.tbxHomeTel.Size = New System.Drawing.Size(104, 20)
        Me.tbxHomeTel.TabIndex = 5
        Me.tbxHomeTel.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxHomeTel, "The customers home number (Optional)")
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
        'tbxEMail
        '
        Me.tbxEMail.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxEMail.Location = New System.Drawing.Point(112, 200)
        Me.tbxEMail.Name = "tbxEMail"
        Me.tbxEMail.Size = New System.Drawing.Size(344, 20)
        Me.tbxEMail.TabIndex = 9
        Me.tbxEMail.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxEMail, "The customers e-mail address (Optional)")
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
        'tbxFaxNo
        '
        Me.tbxFaxNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxFaxNo.Location = New System.Drawing.Point(112, 168)
        Me.tbxFaxNo.Name = "tbxFaxNo"
        Me.tbxFaxNo.Size = New System.Drawing.Size(104, 20)
        Me.tbxFaxNo.TabIndex = 7
        Me.tbxFaxNo.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxFaxNo, "Customers Fax number (Optional)")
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
        Me.ToolTip1.SetToolTip(Me.tbxOfficeTel, "The customers work number (Optional)")
        '
        'lblPhotoPath
        '
        Me.lblPhotoPath.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhotoPath.Location = New System.Drawing.Point(488, 192)
        Me.lblPhotoPath.Name = "lblPhotoPath"
        Me.lblPhotoPath.Size = New System.Drawing.Size(184, 24)
        Me.lblPhotoPath.TabIndex = 6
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
        Me.ToolTip1.SetToolTip(Me.Label16, "This field is required")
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
        Me.ToolTip1.SetToolTip(Me.Label17, "This field is required")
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
        Me.ToolTip1.SetToolTip(Me.Label18, "This field is required")
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 376)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 24)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Comments"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxComments
        '
        Me.tbxComments.Location = New System.Drawing.Point(96, 376)
        Me.tbxComments.Multiline = True
        Me.tbxComments.Name = "tbxComments"
        Me.tbxComments.Size = New System.Drawing.Size(456, 24)
        Me.tbxComments.TabIndex = 5
        Me.tbxComments.Text = ""
        '
        'lstviewAuth_Renters
        '
        Me.lstviewAuth_Renters.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewAuth_Renters.LargeImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.Location = New System.Drawing.Point(8, 16)
        Me.lstviewAuth_Renters.Name = "lstviewAuth_Renters"
        Me.lstviewAuth_Renters.Size = New System.Drawing.Size(376, 96)
        Me.lstviewAuth_Renters.StateImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.lstviewAuth_Renters, "Renters that are authorized (by the account holder) to rent on this account")
        '
        'imgList_Customers
        '
        Me.imgList_Customers.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Customers.ImageSize = New System.Drawing.Size(70, 70)
        Me.imgList_Customers.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(584, 552)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'tbxPIN
        '
        Me.tbxPIN.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPIN.Location = New System.Drawing.Point(8, 16)
        Me.tbxPIN.Name = "tbxPIN"
        Me.tbxPIN.Size = New System.Drawing.Size(128, 20)
        Me.tbxPIN.TabIndex = 0
        Me.tbxPIN.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxPIN, "Customers Personal Identification Number")
        '
        'chbActivate_Acc
        '
        Me.chbActivate_Acc.BackColor = System.Drawing.Color.Transparent
        Me.chbActivate_Acc.Checked = True
        Me.chbActivate_Acc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbActivate_Acc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbActivate_Acc.Location = New System.Drawing.Point(8, 24)
        Me.chbActivate_Acc.Name = "chbActivate_Acc"
        Me.chbActivate_Acc.Size = New System.Drawing.Size(128, 24)
        Me.chbActivate_Acc.TabIndex = 0
        Me.chbActivate_Acc.Text = "Activate Account"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(496, 552)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.ContextMenu = Me.ContextMenu1
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 3092
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel1, Me.CommandBarSeparatorItem1, Me.cmdOK1, Me.CommandBarSeparatorItem2, Me.cmdAddPhoto, Me.CommandBarSeparatorItem5, Me.cmdAddPhotoFromFile, Me.CommandBarSeparatorItem3, Me.cmdAddRenters, Me.CommandBarSeparatorItem4, Me.cmdContractPayment})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(714, 39)
        Me.CommandBar1.TabIndex = 5
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSave, Me.mnuCapturePhoto, Me.mnuBrowse, Me.mnuAuthRenters, Me.mnuContractPayment, Me.mnuClose})
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = False
        Me.mnuSave.Index = 0
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.Text = "Save"
        '
        'mnuCapturePhoto
        '
        Me.mnuCapturePhoto.Enabled = False
        Me.mnuCapturePhoto.Index = 1
        Me.mnuCapturePhoto.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.mnuCapturePhoto.Text = "Capture Photo"
        '
        'mnuBrowse
        '
        Me.mnuBrowse.Enabled = False
        Me.mnuBrowse.Index = 2
        Me.mnuBrowse.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.mnuBrowse.Text = "Browse for Photo"
        '
        'mnuAuthRenters
        '
        Me.mnuAuthRenters.Enabled = False
        Me.mnuAuthRenters.Index = 3
        Me.mnuAuthRenters.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mnuAuthRenters.Text = "Authorize Renters"
        '
        'mnuContractPayment
        '
        Me.mnuContractPayment.Enabled = False
        Me.mnuContractPayment.Index = 4
        Me.mnuContractPayment.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuContractPayment.Text = "Contract Payment"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 5
        Me.mnuClose.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.mnuClose.Text = "Close"
        '
        'cmdCancel1
        '
        Me.cmdCancel1.Image = CType(resources.GetObject("cmdCancel1.Image"), System.Drawing.Image)
        Me.cmdCancel1.PadHorizontal = 10
        Me.cmdCancel1.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.cmdCancel1.ShowText = True
        Me.cmdCancel1.Text = "Close"
        '
        'cmdOK1
        '
        Me.cmdOK1.Enabled = False
        Me.cmdOK1.Image = CType(resources.GetObject("cmdOK1.Image"), System.Drawing.Image)
        Me.cmdOK1.PadHorizontal = 10
        Me.cmdOK1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.cmdOK1.ShowText = True
        Me.cmdOK1.Text = "Save"
        '
        'cmdAddPhoto
        '
        Me.cmdAddPhoto.Enabled = False
        Me.cmdAddPhoto.Image = CType(resources.GetObject("cmdAddPhoto.Image"), System.Drawing.Image)
        Me.cmdAddPhoto.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.cmdAddPhoto.ShowText = True
        Me.cmdAddPhoto.Text = "Capture Photo"
        '
        'cmdAddPhotoFromFile
        '
        Me.cmdAddPhotoFromFile.Enabled = False
        Me.cmdAddPhotoFromFile.Image = CType(resources.GetObject("cmdAddPhotoFromFile.Image"), System.Drawing.Image)
        Me.cmdAddPhotoFromFile.Infrequent = True
        Me.cmdAddPhotoFromFile.PadHorizontal = 20
        Me.cmdAddPhotoFromFile.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.cmdAddPhotoFromFile.ShowText = True
        Me.cmdAddPhotoFromFile.Text = "Browse..."
        '
        'cmdAddRenters
        '
        Me.cmdAddRenters.Enabled = False
        Me.cmdAddRenters.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.cmdAddRenters.ShowText = True
        Me.cmdAddRenters.Text = "Authorized Renters"
        '
        'cmdContractPayment
        '
        Me.cmdContractPayment.Enabled = False
        Me.cmdContractPayment.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.cmdContractPayment.ShowText = True
        Me.cmdContractPayment.Text = "Contract Payment"
        '
        'sfdImage
        '
        Me.sfdImage.FileName = "Webcam1"
        Me.sfdImage.Filter = "Jpeg|*.Jpg"
        Me.sfdImage.InitialDirectory = "C:\Program Files\Video Junky\Photos\Customers"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky\Photos\Customers"
        Me.OpenFileDialog1.Title = "Open Customer Photo"
        '
        'imglist_Icons
        '
        Me.imglist_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglist_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglist_Icons.ImageStream = CType(resources.GetObject("imglist_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 400
        '
        'CommandBarManager1
        '
        Me.CommandBarManager1.BottomDock = Me.commandBarDockBottom
        Me.CommandBarManager1.Form = Me
        Me.CommandBarManager1.LeftDock = Me.commandBarDockLeft
        Me.CommandBarManager1.RightDock = Me.commandBarDockRight
        Me.CommandBarManager1.TopDock = Me.commandBarDockTop
        '
        'commandBarDockBottom
        '
        Me.commandBarDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.commandBarDockBottom.Location = New System.Drawing.Point(0, 448)
        Me.commandBarDockBottom.Manager = Me.CommandBarManager1
        Me.commandBarDockBottom.Name = "commandBarDockBottom"
        Me.commandBarDockBottom.Size = New System.Drawing.Size(714, 0)
        Me.commandBarDockBottom.TabIndex = 9
        Me.commandBarDockBottom.Text = "CommandBarDock"
        '
        'commandBarDockLeft
        '
        Me.commandBarDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.commandBarDockLeft.Location = New System.Drawing.Point(0, 39)
        Me.commandBarDockLeft.Manager = Me.CommandBarManager1
        Me.commandBarDockLeft.Name = "commandBarDockLeft"
        Me.commandBarDockLeft.Size = New System.Drawing.Size(0, 409)
        Me.commandBarDockLeft.TabIndex = 6
        Me.commandBarDockLeft.Text = "CommandBarDock"
        '
        'commandBarDockRight
        '
        Me.commandBarDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.commandBarDockRight.Location = New System.Drawing.Point(714, 39)
        Me.commandBarDockRight.Manager = Me.CommandBarManager1
        Me.commandBarDockRight.Name = "commandBarDockRight"
        Me.commandBarDockRight.Size = New System.Drawing.Size(0, 409)
        Me.commandBarDockRight.TabIndex = 7
        Me.commandBarDockRight.Text = "CommandBarDock"
        '
        'commandBarDockTop
        '
        Me.commandBarDockTop.ContextMenu = Me.ContextMenu1
        Me.commandBarDockTop.Controls.Add(Me.CommandBar1)
        Me.commandBarDockTop.Location = New System.Drawing.Point(0, 0)
        Me.commandBarDockTop.Manager = Me.CommandBarManager1
        Me.commandBarDockTop.Name = "commandBarDockTop"
        Me.commandBarDockTop.Size = New System.Drawing.Size(714, 39)
        Me.commandBarDockTop.TabIndex = 8
        Me.commandBarDockTop.Text = "CommandBarDock"
        '
        'grpCustomerInfo
        '
        Me.grpCustomerInfo.BackColor = System.Drawing.SystemColors.Control
        Me.grpCustomerInfo.Controls.Add(Me.picCustPhoto)
        Me.grpCustomerInfo.Controls.Add(Me.Label1)
        Me.grpCustomerInfo.Controls.Add(Me.tbxDOB)
        Me.grpCustomerInfo.Controls.Add(Me.Label16)
        Me.grpCustomerInfo.Controls.Add(Me.tbxName)
        Me.grpCustomerInfo.Controls.Add(Me.Label15)
        Me.grpCustomerInfo.Controls.Add(Me.tbxSurname)
        Me.grpCustomerInfo.Controls.Add(Me.Label3)
        Me.grpCustomerInfo.Controls.Add(Me.Label4)
        Me.grpCustomerInfo.Controls.Add(Me.tbxIDNo)
        Me.grpCustomerInfo.Controls.Add(Me.Label5)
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
        Me.grpCustomerInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCustomerInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustomerInfo.Location = New System.Drawing.Point(8, 8)
        Me.grpCustomerInfo.Name = "grpCustomerInfo"
        Me.grpCustomerInfo.Size = New System.Drawing.Size(696, 232)
        Me.grpCustomerInfo.TabIndex = 0
        Me.grpCustomerInfo.TabStop = False
        Me.grpCustomerInfo.Text = "Customer Information"
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(488, 16)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(184, 168)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 10
        Me.picCustPhoto.TabStop = False
        '
        'grpPin
        '
        Me.grpPin.BackColor = System.Drawing.SystemColors.Control
        Me.grpPin.Controls.Add(Me.tbxPIN)
        Me.grpPin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPin.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPin.Location = New System.Drawing.Point(560, 360)
        Me.grpPin.Name = "grpPin"
        Me.grpPin.Size = New System.Drawing.Size(144, 40)
        Me.grpPin.TabIndex = 4
        Me.grpPin.TabStop = False
        Me.grpPin.Text = "Pin Number"
        '
        'grpAccStatus
        '
        Me.grpAccStatus.BackColor = System.Drawing.SystemColors.Control
        Me.grpAccStatus.Controls.Add(Me.chbActivate_Acc)
        Me.grpAccStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAccStatus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccStatus.Location = New System.Drawing.Point(560, 248)
        Me.grpAccStatus.Name = "grpAccStatus"
        Me.grpAccStatus.Size = New System.Drawing.Size(144, 48)
        Me.grpAccStatus.TabIndex = 2
        Me.grpAccStatus.TabStop = False
        Me.grpAccStatus.Text = "Account Status"
        '
        'grpAccType
        '
        Me.grpAccType.BackColor = System.Drawing.SystemColors.Control
        Me.grpAccType.Controls.Add(Me.cmbPlanName)
        Me.grpAccType.Controls.Add(Me.Label11)
        Me.grpAccType.Controls.Add(Me.chbContractCust)
        Me.grpAccType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAccType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccType.Location = New System.Drawing.Point(408, 248)
        Me.grpAccType.Name = "grpAccType"
        Me.grpAccType.Size = New System.Drawing.Size(144, 104)
        Me.grpAccType.TabIndex = 1
        Me.grpAccType.TabStop = False
        Me.grpAccType.Text = "Account Type"
        '
        'cmbPlanName
        '
        Me.cmbPlanName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlanName.Enabled = False
        Me.cmbPlanName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlanName.Location = New System.Drawing.Point(8, 72)
        Me.cmbPlanName.MaxDropDownItems = 10
        Me.cmbPlanName.Name = "cmbPlanName"
        Me.cmbPlanName.Size = New System.Drawing.Size(128, 24)
        Me.cmbPlanName.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Select Plan"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chbContractCust
        '
        Me.chbContractCust.BackColor = System.Drawing.Color.Transparent
        Me.chbContractCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbContractCust.Location = New System.Drawing.Point(8, 24)
        Me.chbContractCust.Name = "chbContractCust"
        Me.chbContractCust.Size = New System.Drawing.Size(128, 24)
        Me.chbContractCust.TabIndex = 0
        Me.chbContractCust.Text = "Contract Customer"
        '
        'XpGroupBox5
        '
        Me.XpGroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox5.Controls.Add(Me.lstviewAuth_Renters)
        Me.XpGroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox5.Location = New System.Drawing.Point(8, 248)
        Me.XpGroupBox5.Name = "XpGroupBox5"
        Me.XpGroupBox5.Size = New System.Drawing.Size(392, 120)
        Me.XpGroupBox5.TabIndex = 6
        Me.XpGroupBox5.TabStop = False
        Me.XpGroupBox5.Text = "Authorized Renters"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpCustomerInfo)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox5)
        Me.BlendPanel1.Controls.Add(Me.grpAccType)
        Me.BlendPanel1.Controls.Add(Me.grpAccStatus)
        Me.BlendPanel1.Controls.Add(Me.grpPin)
        Me.BlendPanel1.Controls.Add(Me.Label10)
        Me.BlendPanel1.Controls.Add(Me.tbxComments)
        Me.BlendPanel1.Controls.Add(Me.grpCustomerType)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(714, 409)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpCustomerType
        '
        Me.grpCustomerType.BackColor = System.Drawing.SystemColors.Control
        Me.grpCustomerType.Controls.Add(Me.cmbCustType)
        Me.grpCustomerType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCustomerType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustomerType.Location = New System.Drawing.Point(560, 304)
        Me.grpCustomerType.Name = "grpCustomerType"
        Me.grpCustomerType.Size = New System.Drawing.Size(144, 48)
        Me.grpCustomerType.TabIndex = 3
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
        Me.cmbCustType.Size = New System.Drawing.Size(128, 24)
        Me.cmbCustType.TabIndex = 0
        '
        'ImgNoPhoto
        '
        Me.ImgNoPhoto.Image = CType(resources.GetObject("ImgNoPhoto.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomers_Add
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(714, 448)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.commandBarDockLeft)
        Me.Controls.Add(Me.commandBarDockRight)
        Me.Controls.Add(Me.commandBarDockTop)
        Me.Controls.Add(Me.commandBarDockBottom)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Add_Customer.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomers_Add"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Customer"
        CType(Me.tbxDOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.commandBarDockTop.ResumeLayout(False)
        Me.grpCustomerInfo.ResumeLayout(False)
        Me.grpPin.ResumeLayout(False)
        Me.grpAccStatus.ResumeLayout(False)
        Me.grpAccType.ResumeLayout(False)
        Me.XpGroupBox5.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpCustomerType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
