<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_SMSOptions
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
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents tbxInLogFile As System.Windows.Forms.TextBox
    Friend WithEvents cmbInSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGsmIn As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbInStorage As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents tabOutSMSs As System.Windows.Forms.TabPage
    Friend WithEvents tabInSMSs As System.Windows.Forms.TabPage
    Protected Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxOutLogFile As System.Windows.Forms.TextBox
    Friend WithEvents cmbOutSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGsmOut As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbOutStorage As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chbEnableInPin As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxInPin As System.Windows.Forms.TextBox
    Friend WithEvents chbEnableOutPin As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxOutPin As System.Windows.Forms.TextBox
    Friend WithEvents chbInDeleteFromGSM As NETXP.Controls.XPCheckBox
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdSendSMS As VbPowerPack.ImageButton
    Friend WithEvents tbxPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents tbxMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdDetectModems As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lblCharLeft As System.Windows.Forms.Label
    Friend WithEvents grpDeviceSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents grpInDeviceSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdRetrieveSMS As VbPowerPack.ImageButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdViewOutLog As VbPowerPack.ImageButton
    Friend WithEvents grpReceivedSMSs As NETXP.Controls.XPGroupBox
    Friend WithEvents listView As System.Windows.Forms.ListView
    Friend WithEvents colmSender As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSentAt As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents cmdViewInLog As VbPowerPack.ImageButton
    Friend WithEvents colmMsg As System.Windows.Forms.ColumnHeader
    Friend WithEvents pgbarSendingStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSending As System.Windows.Forms.Label
    Friend WithEvents grpNumSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numMaxCellChar As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxIntChar As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_SMSOptions))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdDetectModems = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpNumSettings = New NETXP.Controls.XPGroupBox
        Me.numMaxCellChar = New System.Windows.Forms.NumericUpDown
        Me.tbxIntChar = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.grpDeviceSettings = New NETXP.Controls.XPGroupBox
        Me.cmbGsmOut = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbOutSpeed = New System.Windows.Forms.ComboBox
        Me.cmbOutStorage = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chbEnableOutPin = New NETXP.Controls.XPCheckBox
        Me.tbxOutPin = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.pgbarSendingStatus = New System.Windows.Forms.ProgressBar
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdSendSMS = New VbPowerPack.ImageButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbxPhoneNumber = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbxMsg = New System.Windows.Forms.TextBox
        Me.lblCharLeft = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblSending = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbxOutLogFile = New System.Windows.Forms.TextBox
        Me.cmdViewOutLog = New VbPowerPack.ImageButton
        Me.tbxInLogFile = New System.Windows.Forms.TextBox
        Me.cmbInSpeed = New System.Windows.Forms.ComboBox
        Me.cmbGsmIn = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbInStorage = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tab = New System.Windows.Forms.TabControl
        Me.tabInSMSs = New System.Windows.Forms.TabPage
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.cmdViewInLog = New VbPowerPack.ImageButton
        Me.grpInDeviceSettings = New NETXP.Controls.XPGroupBox
        Me.chbInDeleteFromGSM = New NETXP.Controls.XPCheckBox
        Me.chbEnableInPin = New NETXP.Controls.XPCheckBox
        Me.tbxInPin = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpReceivedSMSs = New NETXP.Controls.XPGroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.listView = New System.Windows.Forms.ListView
        Me.colmSender = New System.Windows.Forms.ColumnHeader
        Me.colmMsg = New System.Windows.Forms.ColumnHeader
        Me.colmSentAt = New System.Windows.Forms.ColumnHeader
        Me.cmdRetrieveSMS = New VbPowerPack.ImageButton
        Me.lblResult = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tabOutSMSs = New System.Windows.Forms.TabPage
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpNumSettings.SuspendLayout()
        CType(Me.numMaxCellChar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDeviceSettings.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.tabInSMSs.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.grpInDeviceSettings.SuspendLayout()
        Me.grpReceivedSMSs.SuspendLayout()
        Me.tabOutSMSs.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdDetectModems})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(648, 39)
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
        'cmdDetectModems
        '
        Me.cmdDetectModems.Image = CType(resources.GetObject("cmdDetectModems.Image"), System.Drawing.Image)
        Me.cmdDetectModems.PadHorizontal = 10
        Me.cmdDetectModems.ShowText = True
        Me.cmdDetectModems.Text = "Detect Modems"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpNumSettings)
        Me.BlendPanel1.Controls.Add(Me.grpDeviceSettings)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.Label11)
        Me.BlendPanel1.Controls.Add(Me.tbxOutLogFile)
        Me.BlendPanel1.Controls.Add(Me.cmdViewOutLog)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(640, 379)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpNumSettings
        '
        Me.grpNumSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpNumSettings.Controls.Add(Me.numMaxCellChar)
        Me.grpNumSettings.Controls.Add(Me.tbxIntChar)
        Me.grpNumSettings.Controls.Add(Me.Label15)
        Me.grpNumSettings.Controls.Add(Me.Label16)
        Me.grpNumSettings.Controls.Add(Me.Label17)
        Me.grpNumSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNumSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNumSettings.Location = New System.Drawing.Point(408, 8)
        Me.grpNumSettings.Name = "grpNumSettings"
        Me.grpNumSettings.Size = New System.Drawing.Size(224, 120)
        Me.grpNumSettings.TabIndex = 2
        Me.grpNumSettings.TabStop = False
        Me.grpNumSettings.Text = "Cell Number format"
        '
        'numMaxCellChar
        '
        Me.numMaxCellChar.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMaxCellChar.Location = New System.Drawing.Point(88, 72)
        Me.numMaxCellChar.Name = "numMaxCellChar"
        Me.numMaxCellChar.Size = New System.Drawing.Size(48, 20)
        Me.numMaxCellChar.TabIndex = 31
        Me.numMaxCellChar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numMaxCellChar.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'tbxIntChar
        '
        Me.tbxIntChar.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxIntChar.Location = New System.Drawing.Point(88, 32)
        Me.tbxIntChar.Name = "tbxIntChar"
        Me.tbxIntChar.Size = New System.Drawing.Size(40, 20)
        Me.tbxIntChar.TabIndex = 1
        Me.tbxIntChar.Text = "+27"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 32)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "International Starting Code"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(136, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "e.g. +27, +44"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 32)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Maximum Characters"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpDeviceSettings
        '
        Me.grpDeviceSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpDeviceSettings.Controls.Add(Me.cmbGsmOut)
        Me.grpDeviceSettings.Controls.Add(Me.Label8)
        Me.grpDeviceSettings.Controls.Add(Me.Label9)
        Me.grpDeviceSettings.Controls.Add(Me.cmbOutSpeed)
        Me.grpDeviceSettings.Controls.Add(Me.cmbOutStorage)
        Me.grpDeviceSettings.Controls.Add(Me.Label2)
        Me.grpDeviceSettings.Controls.Add(Me.chbEnableOutPin)
        Me.grpDeviceSettings.Controls.Add(Me.tbxOutPin)
        Me.grpDeviceSettings.Controls.Add(Me.Label3)
        Me.grpDeviceSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDeviceSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDeviceSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpDeviceSettings.Name = "grpDeviceSettings"
        Me.grpDeviceSettings.Size = New System.Drawing.Size(392, 120)
        Me.grpDeviceSettings.TabIndex = 1
        Me.grpDeviceSettings.TabStop = False
        Me.grpDeviceSettings.Text = "GSM Module Settings"
        '
        'cmbGsmOut
        '
        Me.cmbGsmOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGsmOut.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmOut.Location = New System.Drawing.Point(104, 24)
        Me.cmbGsmOut.Name = "cmbGsmOut"
        Me.cmbGsmOut.Size = New System.Drawing.Size(256, 24)
        Me.cmbGsmOut.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "GSM Module"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Speed"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbOutSpeed
        '
        Me.cmbOutSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutSpeed.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOutSpeed.Location = New System.Drawing.Point(104, 56)
        Me.cmbOutSpeed.Name = "cmbOutSpeed"
        Me.cmbOutSpeed.Size = New System.Drawing.Size(144, 24)
        Me.cmbOutSpeed.TabIndex = 0
        '
        'cmbOutStorage
        '
        Me.cmbOutStorage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutStorage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOutStorage.Location = New System.Drawing.Point(104, 88)
        Me.cmbOutStorage.Name = "cmbOutStorage"
        Me.cmbOutStorage.Size = New System.Drawing.Size(144, 24)
        Me.cmbOutStorage.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Message Storage"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chbEnableOutPin
        '
        Me.chbEnableOutPin.BackColor = System.Drawing.Color.Transparent
        Me.chbEnableOutPin.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEnableOutPin.Location = New System.Drawing.Point(256, 56)
        Me.chbEnableOutPin.Name = "chbEnableOutPin"
        Me.chbEnableOutPin.Size = New System.Drawing.Size(120, 24)
        Me.chbEnableOutPin.TabIndex = 0
        Me.chbEnableOutPin.Text = "Enable PIN Number"
        '
        'tbxOutPin
        '
        Me.tbxOutPin.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOutPin.Location = New System.Drawing.Point(288, 80)
        Me.tbxOutPin.Name = "tbxOutPin"
        Me.tbxOutPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxOutPin.Size = New System.Drawing.Size(80, 20)
        Me.tbxOutPin.TabIndex = 1
        Me.tbxOutPin.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(256, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 23)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "PIN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.pgbarSendingStatus)
        Me.XpGroupBox1.Controls.Add(Me.Label13)
        Me.XpGroupBox1.Controls.Add(Me.cmdSendSMS)
        Me.XpGroupBox1.Controls.Add(Me.Label10)
        Me.XpGroupBox1.Controls.Add(Me.tbxPhoneNumber)
        Me.XpGroupBox1.Controls.Add(Me.Label12)
        Me.XpGroupBox1.Controls.Add(Me.tbxMsg)
        Me.XpGroupBox1.Controls.Add(Me.lblCharLeft)
        Me.XpGroupBox1.Controls.Add(Me.PictureBox2)
        Me.XpGroupBox1.Controls.Add(Me.lblSending)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 168)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(624, 208)
        Me.XpGroupBox1.TabIndex = 4
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Send Test SMS"
        '
        'pgbarSendingStatus
        '
        Me.pgbarSendingStatus.Location = New System.Drawing.Point(192, 184)
        Me.pgbarSendingStatus.Name = "pgbarSendingStatus"
        Me.pgbarSendingStatus.Size = New System.Drawing.Size(208, 16)
        Me.pgbarSendingStatus.TabIndex = 36
        Me.pgbarSendingStatus.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(96, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(304, 16)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "e.g. +27820000001;+27830000002;+27760000003"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSendSMS
        '
        Me.cmdSendSMS.BackColor = System.Drawing.Color.Transparent
        Me.cmdSendSMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSendSMS.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSendSMS.DisabledImage = CType(resources.GetObject("cmdSendSMS.DisabledImage"), System.Drawing.Image)
        Me.cmdSendSMS.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendSMS.ForeColor = System.Drawing.Color.Black
        Me.cmdSendSMS.HoverImage = CType(resources.GetObject("cmdSendSMS.HoverImage"), System.Drawing.Image)
        Me.cmdSendSMS.Location = New System.Drawing.Point(328, 32)
        Me.cmdSendSMS.Name = "cmdSendSMS"
        Me.cmdSendSMS.NormalImage = CType(resources.GetObject("cmdSendSMS.NormalImage"), System.Drawing.Image)
        Me.cmdSendSMS.PressedImage = CType(resources.GetObject("cmdSendSMS.PressedImage"), System.Drawing.Image)
        Me.cmdSendSMS.Size = New System.Drawing.Size(72, 24)
        Me.cmdSendSMS.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdSendSMS.TabIndex = 2
        Me.cmdSendSMS.Text = "Send"
        Me.cmdSendSMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Phone Numbers"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxPhoneNumber
        '
        Me.tbxPhoneNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPhoneNumber.Location = New System.Drawing.Point(88, 32)
        Me.tbxPhoneNumber.Name = "tbxPhoneNumber"
        Me.tbxPhoneNumber.Size = New System.Drawing.Size(232, 20)
        Me.tbxPhoneNumber.TabIndex = 0
        Me.tbxPhoneNumber.Text = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Message"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxMsg
        '
        Me.tbxMsg.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxMsg.Location = New System.Drawing.Point(96, 80)
        Me.tbxMsg.MaxLength = 160
        Me.tbxMsg.Multiline = True
        Me.tbxMsg.Name = "tbxMsg"
        Me.tbxMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxMsg.Size = New System.Drawing.Size(304, 72)
        Me.tbxMsg.TabIndex = 1
        Me.tbxMsg.Text = "This device is working perfectly!"
        '
        'lblCharLeft
        '
        Me.lblCharLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblCharLeft.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCharLeft.Location = New System.Drawing.Point(96, 152)
        Me.lblCharLeft.Name = "lblCharLeft"
        Me.lblCharLeft.Size = New System.Drawing.Size(304, 24)
        Me.lblCharLeft.TabIndex = 22
        Me.lblCharLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(424, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(168, 192)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'lblSending
        '
        Me.lblSending.BackColor = System.Drawing.Color.Transparent
        Me.lblSending.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSending.Location = New System.Drawing.Point(96, 184)
        Me.lblSending.Name = "lblSending"
        Me.lblSending.Size = New System.Drawing.Size(96, 16)
        Me.lblSending.TabIndex = 22
        Me.lblSending.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(8, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 24)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Sent SMS Log File"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxOutLogFile
        '
        Me.tbxOutLogFile.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOutLogFile.Location = New System.Drawing.Point(80, 136)
        Me.tbxOutLogFile.Name = "tbxOutLogFile"
        Me.tbxOutLogFile.Size = New System.Drawing.Size(296, 20)
        Me.tbxOutLogFile.TabIndex = 3
        Me.tbxOutLogFile.Text = "C:\Program Files\Video Junky 2006\SmsLog.txt"
        '
        'cmdViewOutLog
        '
        Me.cmdViewOutLog.BackColor = System.Drawing.Color.Transparent
        Me.cmdViewOutLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViewOutLog.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdViewOutLog.DisabledImage = CType(resources.GetObject("cmdViewOutLog.DisabledImage"), System.Drawing.Image)
        Me.cmdViewOutLog.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewOutLog.ForeColor = System.Drawing.Color.Black
        Me.cmdViewOutLog.HoverImage = CType(resources.GetObject("cmdViewOutLog.HoverImage"), System.Drawing.Image)
        Me.cmdViewOutLog.Location = New System.Drawing.Point(384, 136)
        Me.cmdViewOutLog.Name = "cmdViewOutLog"
        Me.cmdViewOutLog.NormalImage = CType(resources.GetObject("cmdViewOutLog.NormalImage"), System.Drawing.Image)
        Me.cmdViewOutLog.PressedImage = CType(resources.GetObject("cmdViewOutLog.PressedImage"), System.Drawing.Image)
        Me.cmdViewOutLog.Size = New System.Drawing.Size(96, 24)
        Me.cmdViewOutLog.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdViewOutLog.TabIndex = 32
        Me.cmdViewOutLog.Text = "View Log"
        Me.cmdViewOutLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxInLogFile
        '
        Me.tbxInLogFile.Location = New System.Drawing.Point(120, 168)
        Me.tbxInLogFile.Name = "tbxInLogFile"
        Me.tbxInLogFile.Size = New System.Drawing.Size(256, 20)
        Me.tbxInLogFile.TabIndex = 3
        Me.tbxInLogFile.Text = "C:\Program Files\Video Junky 2006\ReceiveSms.log"
        '
        'cmbInSpeed
        '
        Me.cmbInSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInSpeed.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInSpeed.Location = New System.Drawing.Point(104, 56)
        Me.cmbInSpeed.Name = "cmbInSpeed"
        Me.cmbInSpeed.Size = New System.Drawing.Size(144, 24)
        Me.cmbInSpeed.TabIndex = 2
        '
        'cmbGsmIn
        '
        Me.cmbGsmIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGsmIn.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmIn.Location = New System.Drawing.Point(104, 24)
        Me.cmbGsmIn.Name = "cmbGsmIn"
        Me.cmbGsmIn.Size = New System.Drawing.Size(256, 24)
        Me.cmbGsmIn.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "GSM Module"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Speed"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Message Storage"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbInStorage
        '
        Me.cmbInStorage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInStorage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInStorage.Location = New System.Drawing.Point(104, 88)
        Me.cmbInStorage.Name = "cmbInStorage"
        Me.cmbInStorage.Size = New System.Drawing.Size(144, 24)
        Me.cmbInStorage.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 23)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Receive SMS Log File"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tab
        '
        Me.tab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tab.Controls.Add(Me.tabInSMSs)
        Me.tab.Controls.Add(Me.tabOutSMSs)
        Me.tab.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab.Location = New System.Drawing.Point(0, 40)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(648, 408)
        Me.tab.TabIndex = 0
        '
        'tabInSMSs
        '
        Me.tabInSMSs.Controls.Add(Me.BlendPanel2)
        Me.tabInSMSs.Location = New System.Drawing.Point(4, 25)
        Me.tabInSMSs.Name = "tabInSMSs"
        Me.tabInSMSs.Size = New System.Drawing.Size(640, 379)
        Me.tabInSMSs.TabIndex = 1
        Me.tabInSMSs.Text = "Incoming SMS's"
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.cmdViewInLog)
        Me.BlendPanel2.Controls.Add(Me.grpInDeviceSettings)
        Me.BlendPanel2.Controls.Add(Me.grpReceivedSMSs)
        Me.BlendPanel2.Controls.Add(Me.PictureBox1)
        Me.BlendPanel2.Controls.Add(Me.tbxInLogFile)
        Me.BlendPanel2.Controls.Add(Me.Label7)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(640, 379)
        Me.BlendPanel2.TabIndex = 0
        '
        'cmdViewInLog
        '
        Me.cmdViewInLog.BackColor = System.Drawing.Color.Transparent
        Me.cmdViewInLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViewInLog.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdViewInLog.DisabledImage = CType(resources.GetObject("cmdViewInLog.DisabledImage"), System.Drawing.Image)
        Me.cmdViewInLog.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewInLog.ForeColor = System.Drawing.Color.Black
        Me.cmdViewInLog.HoverImage = CType(resources.GetObject("cmdViewInLog.HoverImage"), System.Drawing.Image)
        Me.cmdViewInLog.Location = New System.Drawing.Point(384, 168)
        Me.cmdViewInLog.Name = "cmdViewInLog"
        Me.cmdViewInLog.NormalImage = CType(resources.GetObject("cmdViewInLog.NormalImage"), System.Drawing.Image)
        Me.cmdViewInLog.PressedImage = CType(resources.GetObject("cmdViewInLog.PressedImage"), System.Drawing.Image)
        Me.cmdViewInLog.Size = New System.Drawing.Size(80, 24)
        Me.cmdViewInLog.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdViewInLog.TabIndex = 4
        Me.cmdViewInLog.Text = "View Log"
        Me.cmdViewInLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpInDeviceSettings
        '
        Me.grpInDeviceSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpInDeviceSettings.Controls.Add(Me.cmbInSpeed)
        Me.grpInDeviceSettings.Controls.Add(Me.cmbGsmIn)
        Me.grpInDeviceSettings.Controls.Add(Me.Label4)
        Me.grpInDeviceSettings.Controls.Add(Me.Label5)
        Me.grpInDeviceSettings.Controls.Add(Me.Label6)
        Me.grpInDeviceSettings.Controls.Add(Me.cmbInStorage)
        Me.grpInDeviceSettings.Controls.Add(Me.chbInDeleteFromGSM)
        Me.grpInDeviceSettings.Controls.Add(Me.chbEnableInPin)
        Me.grpInDeviceSettings.Controls.Add(Me.tbxInPin)
        Me.grpInDeviceSettings.Controls.Add(Me.Label1)
        Me.grpInDeviceSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInDeviceSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInDeviceSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpInDeviceSettings.Name = "grpInDeviceSettings"
        Me.grpInDeviceSettings.Size = New System.Drawing.Size(448, 152)
        Me.grpInDeviceSettings.TabIndex = 1
        Me.grpInDeviceSettings.TabStop = False
        Me.grpInDeviceSettings.Text = "GSM Module Settings"
        '
        'chbInDeleteFromGSM
        '
        Me.chbInDeleteFromGSM.BackColor = System.Drawing.Color.Transparent
        Me.chbInDeleteFromGSM.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbInDeleteFromGSM.Location = New System.Drawing.Point(8, 120)
        Me.chbInDeleteFromGSM.Name = "chbInDeleteFromGSM"
        Me.chbInDeleteFromGSM.Size = New System.Drawing.Size(248, 24)
        Me.chbInDeleteFromGSM.TabIndex = 4
        Me.chbInDeleteFromGSM.Text = "Delete SMS From GSM Module After Receive"
        '
        'chbEnableInPin
        '
        Me.chbEnableInPin.BackColor = System.Drawing.Color.Transparent
        Me.chbEnableInPin.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEnableInPin.Location = New System.Drawing.Point(256, 56)
        Me.chbEnableInPin.Name = "chbEnableInPin"
        Me.chbEnableInPin.Size = New System.Drawing.Size(136, 24)
        Me.chbEnableInPin.TabIndex = 0
        Me.chbEnableInPin.Text = "Enable PIN Number"
        '
        'tbxInPin
        '
        Me.tbxInPin.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxInPin.Location = New System.Drawing.Point(288, 88)
        Me.tbxInPin.Name = "tbxInPin"
        Me.tbxInPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxInPin.Size = New System.Drawing.Size(96, 20)
        Me.tbxInPin.TabIndex = 1
        Me.tbxInPin.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(256, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 23)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "PIN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpReceivedSMSs
        '
        Me.grpReceivedSMSs.BackColor = System.Drawing.SystemColors.Control
        Me.grpReceivedSMSs.Controls.Add(Me.Label14)
        Me.grpReceivedSMSs.Controls.Add(Me.listView)
        Me.grpReceivedSMSs.Controls.Add(Me.cmdRetrieveSMS)
        Me.grpReceivedSMSs.Controls.Add(Me.lblResult)
        Me.grpReceivedSMSs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpReceivedSMSs.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpReceivedSMSs.Location = New System.Drawing.Point(8, 200)
        Me.grpReceivedSMSs.Name = "grpReceivedSMSs"
        Me.grpReceivedSMSs.Size = New System.Drawing.Size(624, 176)
        Me.grpReceivedSMSs.TabIndex = 34
        Me.grpReceivedSMSs.TabStop = False
        Me.grpReceivedSMSs.Text = "Test Receiving SMS's"
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(128, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 23)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Status"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'listView
        '
        Me.listView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmSender, Me.colmMsg, Me.colmSentAt})
        Me.listView.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listView.FullRowSelect = True
        Me.listView.GridLines = True
        Me.listView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listView.Location = New System.Drawing.Point(8, 56)
        Me.listView.Name = "listView"
        Me.listView.Size = New System.Drawing.Size(608, 112)
        Me.listView.TabIndex = 1
        Me.listView.View = System.Windows.Forms.View.Details
        '
        'colmSender
        '
        Me.colmSender.Text = "Sender"
        Me.colmSender.Width = 120
        '
        'colmMsg
        '
        Me.colmMsg.Text = "Message"
        Me.colmMsg.Width = 346
        '
        'colmSentAt
        '
        Me.colmSentAt.Text = "Sent At"
        Me.colmSentAt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmSentAt.Width = 126
        '
        'cmdRetrieveSMS
        '
        Me.cmdRetrieveSMS.BackColor = System.Drawing.Color.Transparent
        Me.cmdRetrieveSMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRetrieveSMS.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRetrieveSMS.DisabledImage = CType(resources.GetObject("cmdRetrieveSMS.DisabledImage"), System.Drawing.Image)
        Me.cmdRetrieveSMS.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRetrieveSMS.ForeColor = System.Drawing.Color.Black
        Me.cmdRetrieveSMS.HoverImage = CType(resources.GetObject("cmdRetrieveSMS.HoverImage"), System.Drawing.Image)
        Me.cmdRetrieveSMS.Location = New System.Drawing.Point(8, 24)
        Me.cmdRetrieveSMS.Name = "cmdRetrieveSMS"
        Me.cmdRetrieveSMS.NormalImage = CType(resources.GetObject("cmdRetrieveSMS.NormalImage"), System.Drawing.Image)
        Me.cmdRetrieveSMS.PressedImage = CType(resources.GetObject("cmdRetrieveSMS.PressedImage"), System.Drawing.Image)
        Me.cmdRetrieveSMS.Size = New System.Drawing.Size(112, 24)
        Me.cmdRetrieveSMS.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdRetrieveSMS.TabIndex = 0
        Me.cmdRetrieveSMS.Text = "Retrieve SMS's"
        Me.cmdRetrieveSMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult
        '
        Me.lblResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult.Location = New System.Drawing.Point(168, 24)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(448, 23)
        Me.lblResult.TabIndex = 34
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(472, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(160, 184)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'tabOutSMSs
        '
        Me.tabOutSMSs.Controls.Add(Me.BlendPanel1)
        Me.tabOutSMSs.Location = New System.Drawing.Point(4, 25)
        Me.tabOutSMSs.Name = "tabOutSMSs"
        Me.tabOutSMSs.Size = New System.Drawing.Size(640, 379)
        Me.tabOutSMSs.TabIndex = 0
        Me.tabOutSMSs.Text = "Outgoing SMS's"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_SMSOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 446)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.tab)
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_SMSOptions.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmOptions_SMSOptions"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS Options"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpNumSettings.ResumeLayout(False)
        CType(Me.numMaxCellChar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDeviceSettings.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.tab.ResumeLayout(False)
        Me.tabInSMSs.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.grpInDeviceSettings.ResumeLayout(False)
        Me.grpReceivedSMSs.ResumeLayout(False)
        Me.tabOutSMSs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
