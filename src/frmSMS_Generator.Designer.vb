Partial Class frmSMS_Generator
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

    'required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tabAddGeneralSMS As System.Windows.Forms.TabPage
    Friend WithEvents colmMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdClear As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents grpAddGeneralSMS As NETXP.Controls.XPGroupBox
    Friend WithEvents colmNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdLoadAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgLst_Customers As System.Windows.Forms.ImageList
    Friend WithEvents colmAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSelect_AddGeneralSMS As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents colmCustName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustSurname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustIDNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmAccStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSearchTime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents tbxCustMessage As System.Windows.Forms.TextBox
    Friend WithEvents cmdAddCustomers As VbPowerPack.ImageButton
    Friend WithEvents cmdAddToCustomers As VbPowerPack.ImageButton
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents ImgList_Icons As System.Windows.Forms.ImageList
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents lblCellNo As System.Windows.Forms.Label
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lstviewCustomers As System.Windows.Forms.ListView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rtbTemplateMessage As System.Windows.Forms.RichTextBox
    Friend WithEvents BlendPanel5 As VbPowerPack.BlendPanel
    Friend WithEvents tbxAddGenSMS_CellNo As System.Windows.Forms.TextBox
    Friend WithEvents panelProgress As System.Windows.Forms.Panel
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents chbTemplateName As System.Windows.Forms.ComboBox
    Friend WithEvents CommandBarButtonItem2 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxAddGenSMS_Msg As System.Windows.Forms.TextBox
    Friend WithEvents ImgNoCustPhoto As NETXP.Components.ImageStore
    Friend WithEvents cmdSelect_AddSecifCust As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblRecipient As System.Windows.Forms.Label
    Protected Friend WithEvents BlendPanel3 As VbPowerPack.BlendPanel
    Friend WithEvents cmdSelect_CustDetails As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSelect_SMSTemplate As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBar2 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents colmCellNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarButtonItem3 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents colmRecipient As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCell As System.Windows.Forms.ColumnHeader
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents cmdNext As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tabCntrl As System.Windows.Forms.TabControl
    Friend WithEvents tabCustSearch As System.Windows.Forms.TabPage
    Friend WithEvents tabCustDetails As System.Windows.Forms.TabPage
    Friend WithEvents tbxRecipientName As System.Windows.Forms.TextBox
    Friend WithEvents tabSMSTemplate As System.Windows.Forms.TabPage
    Friend WithEvents cmdFind As VbPowerPack.ImageButton
    Friend WithEvents cmdSMSSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lstView_Customers As System.Windows.Forms.ListView
    Friend WithEvents lblBusyMsg As System.Windows.Forms.Label
    Protected Friend WithEvents grpSMSTemplates As NETXP.Controls.XPGroupBox
    Friend WithEvents pgbar1 As System.Windows.Forms.ProgressBar
    Protected Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Protected Friend WithEvents BlendPanel4 As VbPowerPack.BlendPanel
    Friend WithEvents cmbSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSMSSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cntxtMnu_RemoveMessage As System.Windows.Forms.MenuItem
    Friend WithEvents cmdLoad As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cntxtMnu_SMSGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdAddSMS As VbPowerPack.ImageButton
    Friend WithEvents cmdLoadSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmbSearchBy As System.Windows.Forms.ComboBox
    Friend WithEvents cmdLoadCust_TaggedReservations As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdLoadCust_OverdueRentals As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLoadCust_Birthdays As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxSearchValue As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSMS_Generator))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.CommandBar2 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdLoad = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdLoadCust_Birthdays = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdLoadCust_OverdueRentals = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdLoadCust_TaggedReservations = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdLoadSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdLoadAll = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSMSSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdClear = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSMSSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.lstView_Customers = New System.Windows.Forms.ListView()
        Me.colmNo = New System.Windows.Forms.ColumnHeader()
        Me.colmRecipient = New System.Windows.Forms.ColumnHeader()
        Me.colmCellNo = New System.Windows.Forms.ColumnHeader()
        Me.colmMessage = New System.Windows.Forms.ColumnHeader()
        Me.cntxtMnu_SMSGrid = New System.Windows.Forms.ContextMenu()
        Me.cntxtMnu_RemoveMessage = New System.Windows.Forms.MenuItem()
        Me.ImgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.tabCntrl = New System.Windows.Forms.TabControl()
        Me.tabSMSTemplate = New System.Windows.Forms.TabPage()
        Me.BlendPanel2 = New VbPowerPack.BlendPanel()
        Me.grpSMSTemplates = New NETXP.Controls.XPGroupBox()
        Me.chbTemplateName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rtbTemplateMessage = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdAddToCustomers = New VbPowerPack.ImageButton()
        Me.tabCustDetails = New System.Windows.Forms.TabPage()
        Me.BlendPanel4 = New VbPowerPack.BlendPanel()
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblRecipient = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.picCustPhoto = New System.Windows.Forms.PictureBox()
        Me.tbxCustMessage = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCellNo = New System.Windows.Forms.Label()
        Me.tabCustSearch = New System.Windows.Forms.TabPage()
        Me.BlendPanel3 = New VbPowerPack.BlendPanel()
        Me.cmdFind = New VbPowerPack.ImageButton()
        Me.panelProgress = New System.Windows.Forms.Panel()
        Me.lblBusyMsg = New System.Windows.Forms.Label()
        Me.pgbar1 = New System.Windows.Forms.ProgressBar()
        Me.lstviewCustomers = New System.Windows.Forms.ListView()
        Me.colmCustNumber = New System.Windows.Forms.ColumnHeader()
        Me.colmCustName = New System.Windows.Forms.ColumnHeader()
        Me.colmCustSurname = New System.Windows.Forms.ColumnHeader()
        Me.colmCustIDNo = New System.Windows.Forms.ColumnHeader()
        Me.colmCell = New System.Windows.Forms.ColumnHeader()
        Me.colmAddress = New System.Windows.Forms.ColumnHeader()
        Me.colmAccStatus = New System.Windows.Forms.ColumnHeader()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbSearchType = New System.Windows.Forms.ComboBox()
        Me.cmbSearchBy = New System.Windows.Forms.ComboBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.cmdAddCustomers = New VbPowerPack.ImageButton()
        Me.tabAddGeneralSMS = New System.Windows.Forms.TabPage()
        Me.BlendPanel5 = New VbPowerPack.BlendPanel()
        Me.grpAddGeneralSMS = New NETXP.Controls.XPGroupBox()
        Me.cmdAddSMS = New VbPowerPack.ImageButton()
        Me.tbxAddGenSMS_CellNo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbxAddGenSMS_Msg = New System.Windows.Forms.TextBox()
        Me.tbxRecipientName = New System.Windows.Forms.TextBox()
        Me.CommandBarButtonItem3 = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.CommandBarButtonItem2 = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSelect_SMSTemplate = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSelect_CustDetails = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSelect_AddSecifCust = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdNext = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.lblSearchTime = New System.Windows.Forms.Label()
        Me.cmdSelect_AddGeneralSMS = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.ImgLst_Customers = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgNoCustPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCntrl.SuspendLayout()
        Me.tabSMSTemplate.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.grpSMSTemplates.SuspendLayout()
        Me.tabCustDetails.SuspendLayout()
        Me.BlendPanel4.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.tabCustSearch.SuspendLayout()
        Me.BlendPanel3.SuspendLayout()
        Me.panelProgress.SuspendLayout()
        Me.tabAddGeneralSMS.SuspendLayout()
        Me.BlendPanel5.SuspendLayout()
        Me.grpAddGeneralSMS.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.CommandBar2)
        Me.BlendPanel1.Controls.Add(Me.lstView_Customers)
        Me.BlendPanel1.Controls.Add(Me.tabCntrl)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(784, 439)
        Me.BlendPanel1.TabIndex = 3
        '
        'CommandBar2
        '
        Me.CommandBar2.AllowClose = False
        Me.CommandBar2.AllowTearOff = False
        Me.CommandBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommandBar2.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar2.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar2.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar2.ID = 1925
        Me.CommandBar2.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdLoad, Me.cmdSMSSep1, Me.cmdClear, Me.cmdSMSSep2})
        Me.CommandBar2.Location = New System.Drawing.Point(0, 168)
        Me.CommandBar2.Margins.Bottom = 1
        Me.CommandBar2.Margins.Left = 1
        Me.CommandBar2.Margins.Right = 1
        Me.CommandBar2.Margins.Top = 1
        Me.CommandBar2.Name = "CommandBar2"
        Me.CommandBar2.Size = New System.Drawing.Size(784, 39)
        Me.CommandBar2.TabIndex = 5
        Me.CommandBar2.TabStop = False
        Me.CommandBar2.Text = "CommandBar2"
        '
        'cmdLoad
        '
        Me.cmdLoad.Image = CType(resources.GetObject("cmdLoad.Image"), System.Drawing.Image)
        Me.cmdLoad.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdLoadCust_Birthdays, Me.cmdLoadCust_OverdueRentals, Me.cmdLoadCust_TaggedReservations, Me.cmdLoadSep1, Me.cmdLoadAll})
        Me.cmdLoad.PadHorizontal = 15
        Me.cmdLoad.ShowText = True
        Me.cmdLoad.Style = NETXP.Controls.Bars.ButtonItemStyle.ComboButton
        Me.cmdLoad.Text = "Load"
        '
        'cmdLoadCust_Birthdays
        '
        Me.cmdLoadCust_Birthdays.ShowText = True
        Me.cmdLoadCust_Birthdays.Text = "Customers with Birthdays Today"
        '
        'cmdLoadCust_OverdueRentals
        '
        Me.cmdLoadCust_OverdueRentals.ShowText = True
        Me.cmdLoadCust_OverdueRentals.Text = "Customers with Overdue Rentals"
        '
        'cmdLoadCust_TaggedReservations
        '
        Me.cmdLoadCust_TaggedReservations.ShowText = True
        Me.cmdLoadCust_TaggedReservations.Text = "Customers with Tagged Reservations"
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.ShowText = True
        Me.cmdLoadAll.Text = "All Customers with Valid Cell Numbers"
        '
        'cmdClear
        '
        Me.cmdClear.Image = CType(resources.GetObject("cmdClear.Image"), System.Drawing.Image)
        Me.cmdClear.PadHorizontal = 15
        Me.cmdClear.ShowText = True
        Me.cmdClear.Text = "Clear"
        '
        'lstView_Customers
        '
        Me.lstView_Customers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstView_Customers.CheckBoxes = True
        Me.lstView_Customers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmNo, Me.colmRecipient, Me.colmCellNo, Me.colmMessage})
        Me.lstView_Customers.ContextMenu = Me.cntxtMnu_SMSGrid
        Me.lstView_Customers.FullRowSelect = True
        Me.lstView_Customers.GridLines = True
        Me.lstView_Customers.LargeImageList = Me.ImgList_Icons
        Me.lstView_Customers.Location = New System.Drawing.Point(0, 208)
        Me.lstView_Customers.MultiSelect = False
        Me.lstView_Customers.Name = "lstView_Customers"
        Me.lstView_Customers.Size = New System.Drawing.Size(784, 232)
        Me.lstView_Customers.SmallImageList = Me.ImgList_Icons
        Me.lstView_Customers.TabIndex = 4
        Me.lstView_Customers.View = System.Windows.Forms.View.Details
        '
        'colmNo
        '
        Me.colmNo.Text = "No#"
        Me.colmNo.Width = 67
        '
        'colmRecipient
        '
        Me.colmRecipient.Text = "Recipient"
        Me.colmRecipient.Width = 171
        '
        'colmCellNo
        '
        Me.colmCellNo.Text = "Cell No#"
        Me.colmCellNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCellNo.Width = 116
        '
        'colmMessage
        '
        Me.colmMessage.Text = "Message"
        Me.colmMessage.Width = 447
        '
        'cntxtMnu_SMSGrid
        '
        Me.cntxtMnu_SMSGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cntxtMnu_RemoveMessage})
        '
        'cntxtMnu_RemoveMessage
        '
        Me.cntxtMnu_RemoveMessage.Index = 0
        Me.cntxtMnu_RemoveMessage.Text = "Remove Message"
        '
        'ImgList_Icons
        '
        Me.ImgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList_Icons.ImageStream = CType(resources.GetObject("ImgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabCntrl
        '
        Me.tabCntrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabCntrl.Controls.Add(Me.tabSMSTemplate)
        Me.tabCntrl.Controls.Add(Me.tabCustDetails)
        Me.tabCntrl.Controls.Add(Me.tabCustSearch)
        Me.tabCntrl.Controls.Add(Me.tabAddGeneralSMS)
        Me.tabCntrl.Location = New System.Drawing.Point(0, -24)
        Me.tabCntrl.Multiline = True
        Me.tabCntrl.Name = "tabCntrl"
        Me.tabCntrl.SelectedIndex = 0
        Me.tabCntrl.Size = New System.Drawing.Size(800, 192)
        Me.tabCntrl.TabIndex = 0
        '
        'tabSMSTemplate
        '
        Me.tabSMSTemplate.BackColor = System.Drawing.Color.Transparent
        Me.tabSMSTemplate.Controls.Add(Me.BlendPanel2)
        Me.tabSMSTemplate.Location = New System.Drawing.Point(4, 25)
        Me.tabSMSTemplate.Name = "tabSMSTemplate"
        Me.tabSMSTemplate.Size = New System.Drawing.Size(792, 163)
        Me.tabSMSTemplate.TabIndex = 0
        Me.tabSMSTemplate.Text = "SMS Template"
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.grpSMSTemplates)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(792, 163)
        Me.BlendPanel2.TabIndex = 4
        '
        'grpSMSTemplates
        '
        Me.grpSMSTemplates.BackColor = System.Drawing.SystemColors.Control
        Me.grpSMSTemplates.Controls.Add(Me.chbTemplateName)
        Me.grpSMSTemplates.Controls.Add(Me.Label1)
        Me.grpSMSTemplates.Controls.Add(Me.rtbTemplateMessage)
        Me.grpSMSTemplates.Controls.Add(Me.Label5)
        Me.grpSMSTemplates.Controls.Add(Me.cmdAddToCustomers)
        Me.grpSMSTemplates.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSMSTemplates.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSMSTemplates.Location = New System.Drawing.Point(8, 8)
        Me.grpSMSTemplates.Name = "grpSMSTemplates"
        Me.grpSMSTemplates.Size = New System.Drawing.Size(680, 144)
        Me.grpSMSTemplates.TabIndex = 1
        Me.grpSMSTemplates.TabStop = False
        Me.grpSMSTemplates.Text = "SMS Templates"
        '
        'chbTemplateName
        '
        Me.chbTemplateName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chbTemplateName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTemplateName.Location = New System.Drawing.Point(112, 24)
        Me.chbTemplateName.Name = "chbTemplateName"
        Me.chbTemplateName.Size = New System.Drawing.Size(192, 24)
        Me.chbTemplateName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select Template"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTemplateMessage
        '
        Me.rtbTemplateMessage.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTemplateMessage.Location = New System.Drawing.Point(112, 56)
        Me.rtbTemplateMessage.MaxLength = 160
        Me.rtbTemplateMessage.Name = "rtbTemplateMessage"
        Me.rtbTemplateMessage.Size = New System.Drawing.Size(432, 80)
        Me.rtbTemplateMessage.TabIndex = 1
        Me.rtbTemplateMessage.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Message"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAddToCustomers
        '
        Me.cmdAddToCustomers.BackColor = System.Drawing.Color.Transparent
        Me.cmdAddToCustomers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAddToCustomers.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAddToCustomers.DisabledImage = CType(resources.GetObject("cmdAddToCustomers.DisabledImage"), System.Drawing.Image)
        Me.cmdAddToCustomers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddToCustomers.ForeColor = System.Drawing.Color.Black
        Me.cmdAddToCustomers.HoverImage = CType(resources.GetObject("cmdAddToCustomers.HoverImage"), System.Drawing.Image)
        Me.cmdAddToCustomers.Location = New System.Drawing.Point(552, 56)
        Me.cmdAddToCustomers.Name = "cmdAddToCustomers"
        Me.cmdAddToCustomers.NormalImage = CType(resources.GetObject("cmdAddToCustomers.NormalImage"), System.Drawing.Image)
        Me.cmdAddToCustomers.PressedImage = CType(resources.GetObject("cmdAddToCustomers.PressedImage"), System.Drawing.Image)
        Me.cmdAddToCustomers.Size = New System.Drawing.Size(96, 32)
        Me.cmdAddToCustomers.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdAddToCustomers.TabIndex = 2
        Me.cmdAddToCustomers.Text = "Change Messages"
        Me.cmdAddToCustomers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabCustDetails
        '
        Me.tabCustDetails.BackColor = System.Drawing.Color.Transparent
        Me.tabCustDetails.Controls.Add(Me.BlendPanel4)
        Me.tabCustDetails.Location = New System.Drawing.Point(4, 25)
        Me.tabCustDetails.Name = "tabCustDetails"
        Me.tabCustDetails.Size = New System.Drawing.Size(792, 163)
        Me.tabCustDetails.TabIndex = 1
        Me.tabCustDetails.Text = "Customer Details"
        '
        'BlendPanel4
        '
        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel4.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel4.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel4.Name = "BlendPanel4"
        Me.BlendPanel4.Size = New System.Drawing.Size(792, 163)
        Me.BlendPanel4.TabIndex = 0
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.Label2)
        Me.XpGroupBox1.Controls.Add(Me.lblRecipient)
        Me.XpGroupBox1.Controls.Add(Me.Label16)
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.Controls.Add(Me.tbxCustMessage)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.lblCellNo)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(712, 136)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Customer Details"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(136, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Recipient"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRecipient
        '
        Me.lblRecipient.BackColor = System.Drawing.Color.Transparent
        Me.lblRecipient.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecipient.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecipient.Location = New System.Drawing.Point(208, 40)
        Me.lblRecipient.Name = "lblRecipient"
        Me.lblRecipient.Size = New System.Drawing.Size(120, 23)
        Me.lblRecipient.TabIndex = 10
        Me.lblRecipient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(136, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 24)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Cell Number"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(8, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(120, 104)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 2
        Me.picCustPhoto.TabStop = False
        '
        'tbxCustMessage
        '
        Me.tbxCustMessage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCustMessage.Location = New System.Drawing.Point(400, 40)
        Me.tbxCustMessage.MaxLength = 160
        Me.tbxCustMessage.Multiline = True
        Me.tbxCustMessage.Name = "tbxCustMessage"
        Me.tbxCustMessage.Size = New System.Drawing.Size(304, 88)
        Me.tbxCustMessage.TabIndex = 1
        Me.tbxCustMessage.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 24)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Message"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNo
        '
        Me.lblCellNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCellNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNo.Location = New System.Drawing.Point(208, 72)
        Me.lblCellNo.Name = "lblCellNo"
        Me.lblCellNo.Size = New System.Drawing.Size(120, 23)
        Me.lblCellNo.TabIndex = 9
        Me.lblCellNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabCustSearch
        '
        Me.tabCustSearch.Controls.Add(Me.BlendPanel3)
        Me.tabCustSearch.Location = New System.Drawing.Point(4, 25)
        Me.tabCustSearch.Name = "tabCustSearch"
        Me.tabCustSearch.Size = New System.Drawing.Size(792, 163)
        Me.tabCustSearch.TabIndex = 2
        Me.tabCustSearch.Text = "Add Specific Customer"
        '
        'BlendPanel3
        '
        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel3.Controls.Add(Me.cmdFind)
        Me.BlendPanel3.Controls.Add(Me.panelProgress)
        Me.BlendPanel3.Controls.Add(Me.lstviewCustomers)
        Me.BlendPanel3.Controls.Add(Me.Label6)
        Me.BlendPanel3.Controls.Add(Me.tbxSearchValue)
        Me.BlendPanel3.Controls.Add(Me.Label7)
        Me.BlendPanel3.Controls.Add(Me.Label8)
        Me.BlendPanel3.Controls.Add(Me.cmbSearchType)
        Me.BlendPanel3.Controls.Add(Me.cmbSearchBy)
        Me.BlendPanel3.Controls.Add(Me.ListView2)
        Me.BlendPanel3.Controls.Add(Me.cmdAddCustomers)
        Me.BlendPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel3.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel3.Name = "BlendPanel3"
        Me.BlendPanel3.Size = New System.Drawing.Size(792, 163)
        Me.BlendPanel3.TabIndex = 0
        '
        'cmdFind
        '
        Me.cmdFind.BackColor = System.Drawing.Color.Transparent
        Me.cmdFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFind.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFind.DisabledImage = CType(resources.GetObject("cmdFind.DisabledImage"), System.Drawing.Image)
        Me.cmdFind.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFind.ForeColor = System.Drawing.Color.Black
        Me.cmdFind.HoverImage = CType(resources.GetObject("cmdFind.HoverImage"), System.Drawing.Image)
        Me.cmdFind.Location = New System.Drawing.Point(552, 8)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.NormalImage = CType(resources.GetObject("cmdFind.NormalImage"), System.Drawing.Image)
        Me.cmdFind.PressedImage = CType(resources.GetObject("cmdFind.PressedImage"), System.Drawing.Image)
        Me.cmdFind.Size = New System.Drawing.Size(64, 24)
        Me.cmdFind.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdFind.TabIndex = 3
        Me.cmdFind.Text = "Find"
        Me.cmdFind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelProgress
        '
        Me.panelProgress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelProgress.BackColor = System.Drawing.Color.White
        Me.panelProgress.Controls.Add(Me.lblBusyMsg)
        Me.panelProgress.Controls.Add(Me.pgbar1)
        Me.panelProgress.Location = New System.Drawing.Point(0, 40)
        Me.panelProgress.Name = "panelProgress"
        Me.panelProgress.Size = New System.Drawing.Size(792, 120)
        Me.panelProgress.TabIndex = 24
        Me.panelProgress.Visible = False
        '
        'lblBusyMsg
        '
        Me.lblBusyMsg.Location = New System.Drawing.Point(256, 64)
        Me.lblBusyMsg.Name = "lblBusyMsg"
        Me.lblBusyMsg.Size = New System.Drawing.Size(272, 16)
        Me.lblBusyMsg.TabIndex = 1
        Me.lblBusyMsg.Text = "Loading, Please Wait... "
        Me.lblBusyMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgbar1
        '
        Me.pgbar1.Location = New System.Drawing.Point(256, 32)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(272, 24)
        Me.pgbar1.TabIndex = 0
        '
        'lstviewCustomers
        '
        Me.lstviewCustomers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewCustomers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCustNumber, Me.colmCustName, Me.colmCustSurname, Me.colmCustIDNo, Me.colmCell, Me.colmAddress, Me.colmAccStatus})
        Me.lstviewCustomers.FullRowSelect = True
        Me.lstviewCustomers.GridLines = True
        Me.lstviewCustomers.Location = New System.Drawing.Point(0, 40)
        Me.lstviewCustomers.Name = "lstviewCustomers"
        Me.lstviewCustomers.Size = New System.Drawing.Size(792, 128)
        Me.lstviewCustomers.TabIndex = 23
        Me.lstviewCustomers.View = System.Windows.Forms.View.Details
        '
        'colmCustNumber
        '
        Me.colmCustNumber.Text = "Number"
        Me.colmCustNumber.Width = 81
        '
        'colmCustName
        '
        Me.colmCustName.Text = "Name"
        Me.colmCustName.Width = 89
        '
        'colmCustSurname
        '
        Me.colmCustSurname.Text = "Surname"
        Me.colmCustSurname.Width = 89
        '
        'colmCustIDNo
        '
        Me.colmCustIDNo.Text = "ID Number"
        Me.colmCustIDNo.Width = 100
        '
        'colmCell
        '
        Me.colmCell.Text = "Cell Number"
        Me.colmCell.Width = 97
        '
        'colmAddress
        '
        Me.colmAddress.Text = "Address"
        Me.colmAddress.Width = 173
        '
        'colmAccStatus
        '
        Me.colmAccStatus.Text = "Status"
        Me.colmAccStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmAccStatus.Width = 74
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Search For:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSearchValue
        '
        Me.tbxSearchValue.Location = New System.Drawing.Point(72, 8)
        Me.tbxSearchValue.Name = "tbxSearchValue"
        Me.tbxSearchValue.Size = New System.Drawing.Size(104, 20)
        Me.tbxSearchValue.TabIndex = 0
        Me.tbxSearchValue.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(184, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Search By:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(368, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Search Type:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSearchType
        '
        Me.cmbSearchType.DisplayMember = "Contains"
        Me.cmbSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchType.Items.AddRange(New Object() {"Begins With", "Contains", "Equals", "Ends With"})
        Me.cmbSearchType.Location = New System.Drawing.Point(440, 8)
        Me.cmbSearchType.Name = "cmbSearchType"
        Me.cmbSearchType.Size = New System.Drawing.Size(104, 24)
        Me.cmbSearchType.TabIndex = 2
        Me.cmbSearchType.TabStop = False
        '
        'cmbSearchBy
        '
        Me.cmbSearchBy.DisplayMember = "First Name"
        Me.cmbSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchBy.Items.AddRange(New Object() {"Surname", "First Name", "ID Number", "Address", "Customer Number"})
        Me.cmbSearchBy.Location = New System.Drawing.Point(248, 8)
        Me.cmbSearchBy.Name = "cmbSearchBy"
        Me.cmbSearchBy.Size = New System.Drawing.Size(112, 24)
        Me.cmbSearchBy.TabIndex = 1
        Me.cmbSearchBy.TabStop = False
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(0, 216)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(792, 16)
        Me.ListView2.TabIndex = 4
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'cmdAddCustomers
        '
        Me.cmdAddCustomers.BackColor = System.Drawing.Color.Transparent
        Me.cmdAddCustomers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAddCustomers.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAddCustomers.DisabledImage = CType(resources.GetObject("cmdAddCustomers.DisabledImage"), System.Drawing.Image)
        Me.cmdAddCustomers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddCustomers.ForeColor = System.Drawing.Color.Black
        Me.cmdAddCustomers.HoverImage = CType(resources.GetObject("cmdAddCustomers.HoverImage"), System.Drawing.Image)
        Me.cmdAddCustomers.Location = New System.Drawing.Point(624, 8)
        Me.cmdAddCustomers.Name = "cmdAddCustomers"
        Me.cmdAddCustomers.NormalImage = CType(resources.GetObject("cmdAddCustomers.NormalImage"), System.Drawing.Image)
        Me.cmdAddCustomers.PressedImage = CType(resources.GetObject("cmdAddCustomers.PressedImage"), System.Drawing.Image)
        Me.cmdAddCustomers.Size = New System.Drawing.Size(96, 24)
        Me.cmdAddCustomers.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdAddCustomers.TabIndex = 4
        Me.cmdAddCustomers.Text = "Add Customers"
        Me.cmdAddCustomers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabAddGeneralSMS
        '
        Me.tabAddGeneralSMS.Controls.Add(Me.BlendPanel5)
        Me.tabAddGeneralSMS.Location = New System.Drawing.Point(4, 25)
        Me.tabAddGeneralSMS.Name = "tabAddGeneralSMS"
        Me.tabAddGeneralSMS.Size = New System.Drawing.Size(792, 163)
        Me.tabAddGeneralSMS.TabIndex = 3
        Me.tabAddGeneralSMS.Text = "AddGeneralSMS"
        '
        'BlendPanel5
        '
        Me.BlendPanel5.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel5.Controls.Add(Me.grpAddGeneralSMS)
        Me.BlendPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlendPanel5.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel5.Name = "BlendPanel5"
        Me.BlendPanel5.Size = New System.Drawing.Size(792, 163)
        Me.BlendPanel5.TabIndex = 0
        '
        'grpAddGeneralSMS
        '
        Me.grpAddGeneralSMS.BackColor = System.Drawing.SystemColors.Control
        Me.grpAddGeneralSMS.Controls.Add(Me.cmdAddSMS)
        Me.grpAddGeneralSMS.Controls.Add(Me.tbxAddGenSMS_CellNo)
        Me.grpAddGeneralSMS.Controls.Add(Me.Label9)
        Me.grpAddGeneralSMS.Controls.Add(Me.Label10)
        Me.grpAddGeneralSMS.Controls.Add(Me.Label11)
        Me.grpAddGeneralSMS.Controls.Add(Me.tbxAddGenSMS_Msg)
        Me.grpAddGeneralSMS.Controls.Add(Me.tbxRecipientName)
        Me.grpAddGeneralSMS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAddGeneralSMS.Location = New System.Drawing.Point(8, 8)
        Me.grpAddGeneralSMS.Name = "grpAddGeneralSMS"
        Me.grpAddGeneralSMS.Size = New System.Drawing.Size(688, 152)
        Me.grpAddGeneralSMS.TabIndex = 0
        Me.grpAddGeneralSMS.TabStop = False
        Me.grpAddGeneralSMS.Text = "SMS Details"
        '
        'cmdAddSMS
        '
        Me.cmdAddSMS.BackColor = System.Drawing.Color.Transparent
        Me.cmdAddSMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAddSMS.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAddSMS.DisabledImage = CType(resources.GetObject("cmdAddSMS.DisabledImage"), System.Drawing.Image)
        Me.cmdAddSMS.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddSMS.ForeColor = System.Drawing.Color.Black
        Me.cmdAddSMS.HoverImage = CType(resources.GetObject("cmdAddSMS.HoverImage"), System.Drawing.Image)
        Me.cmdAddSMS.Location = New System.Drawing.Point(592, 64)
        Me.cmdAddSMS.Name = "cmdAddSMS"
        Me.cmdAddSMS.NormalImage = CType(resources.GetObject("cmdAddSMS.NormalImage"), System.Drawing.Image)
        Me.cmdAddSMS.PressedImage = CType(resources.GetObject("cmdAddSMS.PressedImage"), System.Drawing.Image)
        Me.cmdAddSMS.Size = New System.Drawing.Size(88, 32)
        Me.cmdAddSMS.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdAddSMS.TabIndex = 3
        Me.cmdAddSMS.Text = "Add SMS"
        Me.cmdAddSMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxAddGenSMS_CellNo
        '
        Me.tbxAddGenSMS_CellNo.Location = New System.Drawing.Point(88, 24)
        Me.tbxAddGenSMS_CellNo.Name = "tbxAddGenSMS_CellNo"
        Me.tbxAddGenSMS_CellNo.Size = New System.Drawing.Size(136, 20)
        Me.tbxAddGenSMS_CellNo.TabIndex = 0
        Me.tbxAddGenSMS_CellNo.Text = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Cell Number"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(248, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Recipient Name"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Message"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxAddGenSMS_Msg
        '
        Me.tbxAddGenSMS_Msg.Location = New System.Drawing.Point(88, 64)
        Me.tbxAddGenSMS_Msg.MaxLength = 160
        Me.tbxAddGenSMS_Msg.Multiline = True
        Me.tbxAddGenSMS_Msg.Name = "tbxAddGenSMS_Msg"
        Me.tbxAddGenSMS_Msg.Size = New System.Drawing.Size(496, 80)
        Me.tbxAddGenSMS_Msg.TabIndex = 2
        Me.tbxAddGenSMS_Msg.Text = ""
        '
        'tbxRecipientName
        '
        Me.tbxRecipientName.Location = New System.Drawing.Point(352, 24)
        Me.tbxRecipientName.Name = "tbxRecipientName"
        Me.tbxRecipientName.Size = New System.Drawing.Size(232, 20)
        Me.tbxRecipientName.TabIndex = 1
        Me.tbxRecipientName.Text = ""
        '
        'CommandBarButtonItem3
        '
        Me.CommandBarButtonItem3.Text = Nothing
        '
        'CommandBarButtonItem2
        '
        Me.CommandBarButtonItem2.Text = Nothing
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdSelect_SMSTemplate
        '
        Me.cmdSelect_SMSTemplate.Checked = True
        Me.cmdSelect_SMSTemplate.PadHorizontal = 10
        Me.cmdSelect_SMSTemplate.ShowText = True
        Me.cmdSelect_SMSTemplate.Text = "SMS Templates"
        '
        'cmdSelect_CustDetails
        '
        Me.cmdSelect_CustDetails.PadHorizontal = 10
        Me.cmdSelect_CustDetails.ShowText = True
        Me.cmdSelect_CustDetails.Text = "Edit Customer SMS"
        '
        'cmdSelect_AddSecifCust
        '
        Me.cmdSelect_AddSecifCust.PadHorizontal = 10
        Me.cmdSelect_AddSecifCust.ShowText = True
        Me.cmdSelect_AddSecifCust.Text = "Find Customer"
        '
        'cmdNext
        '
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.PadHorizontal = 10
        Me.cmdNext.ShowText = True
        Me.cmdNext.Text = "Next"
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.Controls.Add(Me.lblSearchTime)
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSelect_SMSTemplate, Me.cmdSelect_AddGeneralSMS, Me.cmdSelect_CustDetails, Me.cmdSelect_AddSecifCust, Me.cmdSep2, Me.cmdNext, Me.cmdSep3})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(784, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'lblSearchTime
        '
        Me.lblSearchTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSearchTime.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchTime.Location = New System.Drawing.Point(600, 16)
        Me.lblSearchTime.Name = "lblSearchTime"
        Me.lblSearchTime.Size = New System.Drawing.Size(184, 23)
        Me.lblSearchTime.TabIndex = 0
        Me.lblSearchTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSelect_AddGeneralSMS
        '
        Me.cmdSelect_AddGeneralSMS.ShowText = True
        Me.cmdSelect_AddGeneralSMS.Text = "Add General SMS"
        '
        'ImgLst_Customers
        '
        Me.ImgLst_Customers.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgLst_Customers.ImageSize = New System.Drawing.Size(100, 100)
        Me.ImgLst_Customers.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImgNoCustPhoto
        '
        Me.ImgNoCustPhoto.Image = CType(resources.GetObject("ImgNoCustPhoto.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmSMS_Generator
        '
        Me.AcceptButton = Me.cmdFind
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(784, 478)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_SMS_Sending_SMSs.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSMS_Generator"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky SMS Generator"
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCntrl.ResumeLayout(False)
        Me.tabSMSTemplate.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.grpSMSTemplates.ResumeLayout(False)
        Me.tabCustDetails.ResumeLayout(False)
        Me.BlendPanel4.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.tabCustSearch.ResumeLayout(False)
        Me.BlendPanel3.ResumeLayout(False)
        Me.panelProgress.ResumeLayout(False)
        Me.tabAddGeneralSMS.ResumeLayout(False)
        Me.BlendPanel5.ResumeLayout(False)
        Me.grpAddGeneralSMS.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
