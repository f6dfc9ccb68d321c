Partial Public Class frmOptions_BarcodeLabels
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_BarcodeLabels))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdView = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdlblZoom = New NETXP.Controls.Bars.CommandBarLabelItem
        Me.cmdZoomPlus = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdZoomMinus = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdDefaultZoom = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRestoreDefaults = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrint = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tabFormats = New System.Windows.Forms.TabControl
        Me.tabFormat1 = New System.Windows.Forms.TabPage
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.numF1LabelsPerPage = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.grpColourScheme = New NETXP.Controls.XPGroupBox
        Me.tbxF1BarcodeFont = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdBCFont = New VbPowerPack.ImageButton
        Me.tbxF1BC_FontStyle = New System.Windows.Forms.TextBox
        Me.tbxF1BCSize = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.numF1L1_StartPos_x = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.numF1L1_StartPos_y = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.numF1TitleSpace = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.numF1L2_StartPos_x = New System.Windows.Forms.NumericUpDown
        Me.numF1L3_StartPos_x = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.numF1LabelHorSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.XpGroupBox3 = New NETXP.Controls.XPGroupBox
        Me.chbF1ShowTagNo = New NETXP.Controls.XPCheckBox
        Me.tbxF1Title_FontStyle = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxF1TitleFont = New System.Windows.Forms.TextBox
        Me.tbxF1TitleSize = New System.Windows.Forms.NumericUpDown
        Me.cmdTitleFont = New VbPowerPack.ImageButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.chbF1ShowTitle = New NETXP.Controls.XPCheckBox
        Me.tabFormat2 = New System.Windows.Forms.TabPage
        Me.tabFormat2_Tab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.XpGroupBox5 = New NETXP.Controls.XPGroupBox
        Me.tbxF2BarcodeFont = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmdF2BC_Font = New VbPowerPack.ImageButton
        Me.tbxF2BC_FontStyle = New System.Windows.Forms.TextBox
        Me.tbxF2BCSize = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmbF2BCAlign = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.XpGroupBox7 = New NETXP.Controls.XPGroupBox
        Me.cmbF2TextAlign = New System.Windows.Forms.ComboBox
        Me.tbxF2Text_FontStyle = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.tbxF2TextFont = New System.Windows.Forms.TextBox
        Me.tbxF2TextSize = New System.Windows.Forms.NumericUpDown
        Me.cmdF2Text_Font = New VbPowerPack.ImageButton
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.numF2LabelsPerPage = New System.Windows.Forms.NumericUpDown
        Me.Label53 = New System.Windows.Forms.Label
        Me.XpGroupBox8 = New NETXP.Controls.XPGroupBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.BlendPanel3 = New VbPowerPack.BlendPanel
        Me.XpGroupBox4 = New NETXP.Controls.XPGroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.numF2L1_StartPos_x = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.numF2L1_StartPos_y = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.numF2L2_StartPos_x = New System.Windows.Forms.NumericUpDown
        Me.numF2L3_StartPos_x = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.numF2RowSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label50 = New System.Windows.Forms.Label
        Me.XpGroupBox6 = New NETXP.Controls.XPGroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.numF2TitleSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.numF2BCSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label32 = New System.Windows.Forms.Label
        Me.numF2TagSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.numF2ShopNameSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.numF2ContactPsnSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label46 = New System.Windows.Forms.Label
        Me.numF2ContactTelSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.numF2AddressSpacing = New System.Windows.Forms.NumericUpDown
        Me.grpLabelSize = New NETXP.Controls.XPGroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.numF2_lblWidth = New System.Windows.Forms.NumericUpDown
        Me.numF2_lblHeight = New System.Windows.Forms.NumericUpDown
        Me.PrintPrev_Labels = New System.Windows.Forms.PrintPreviewControl
        Me.printDoc_Format1 = New System.Drawing.Printing.PrintDocument
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.printDoc_Format2 = New System.Drawing.Printing.PrintDocument
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox1.SuspendLayout()
        Me.tabFormats.SuspendLayout()
        Me.tabFormat1.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        CType(Me.numF1LabelsPerPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpColourScheme.SuspendLayout()
        CType(Me.tbxF1BCSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox2.SuspendLayout()
        CType(Me.numF1L1_StartPos_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF1L1_StartPos_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF1TitleSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF1L2_StartPos_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF1L3_StartPos_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF1LabelHorSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox3.SuspendLayout()
        CType(Me.tbxF1TitleSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFormat2.SuspendLayout()
        Me.tabFormat2_Tab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox5.SuspendLayout()
        CType(Me.tbxF2BCSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox7.SuspendLayout()
        CType(Me.tbxF2TextSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2LabelsPerPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.BlendPanel3.SuspendLayout()
        Me.XpGroupBox4.SuspendLayout()
        CType(Me.numF2L1_StartPos_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2L1_StartPos_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2L2_StartPos_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2L3_StartPos_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2RowSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox6.SuspendLayout()
        CType(Me.numF2TitleSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2BCSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2TagSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2ShopNameSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2ContactPsnSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2ContactTelSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2AddressSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLabelSize.SuspendLayout()
        CType(Me.numF2_lblWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numF2_lblHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSave, Me.cmdSep2, Me.cmdView, Me.cmdSep3, Me.cmdlblZoom, Me.cmdZoomPlus, Me.cmdZoomMinus, Me.cmdDefaultZoom, Me.cmdSep4, Me.cmdRestoreDefaults, Me.cmdSep5, Me.cmdPrint})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(738, 39)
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
        'cmdView
        '
        Me.cmdView.PadHorizontal = 10
        Me.cmdView.ShowText = True
        Me.cmdView.Text = "View"
        '
        'cmdlblZoom
        '
        Me.cmdlblZoom.Text = "Zoom"
        '
        'cmdZoomPlus
        '
        Me.cmdZoomPlus.Image = CType(resources.GetObject("cmdZoomPlus.Image"), System.Drawing.Image)
        Me.cmdZoomPlus.PadHorizontal = 10
        Me.cmdZoomPlus.Text = "Zoom +"
        '
        'cmdZoomMinus
        '
        Me.cmdZoomMinus.Image = CType(resources.GetObject("cmdZoomMinus.Image"), System.Drawing.Image)
        Me.cmdZoomMinus.Text = "Zoom -"
        '
        'cmdDefaultZoom
        '
        Me.cmdDefaultZoom.PadHorizontal = 10
        Me.cmdDefaultZoom.ShowText = True
        Me.cmdDefaultZoom.Text = "100%"
        '
        'cmdRestoreDefaults
        '
        Me.cmdRestoreDefaults.PadHorizontal = 10
        Me.cmdRestoreDefaults.ShowText = True
        Me.cmdRestoreDefaults.Text = "Restore Defaults"
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.PadHorizontal = 10
        Me.cmdPrint.ShowText = True
        Me.cmdPrint.Text = "Print Test Page"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.TextBox1)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(32, 96)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(400, 80)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "XpGroupBox1"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(112, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabFormats
        '
        Me.tabFormats.Controls.Add(Me.tabFormat1)
        Me.tabFormats.Controls.Add(Me.tabFormat2)
        Me.tabFormats.Location = New System.Drawing.Point(0, 40)
        Me.tabFormats.Name = "tabFormats"
        Me.tabFormats.SelectedIndex = 0
        Me.tabFormats.Size = New System.Drawing.Size(744, 240)
        Me.tabFormats.TabIndex = 1
        '
        'tabFormat1
        '
        Me.tabFormat1.Controls.Add(Me.BlendPanel2)
        Me.tabFormat1.Controls.Add(Me.XpGroupBox1)
        Me.tabFormat1.Location = New System.Drawing.Point(4, 25)
        Me.tabFormat1.Name = "tabFormat1"
        Me.tabFormat1.Size = New System.Drawing.Size(736, 211)
        Me.tabFormat1.TabIndex = 4
        Me.tabFormat1.Text = "Format 1"
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.numF1LabelsPerPage)
        Me.BlendPanel2.Controls.Add(Me.Label54)
        Me.BlendPanel2.Controls.Add(Me.grpColourScheme)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox3)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(736, 211)
        Me.BlendPanel2.TabIndex = 4
        '
        'numF1LabelsPerPage
        '
        Me.numF1LabelsPerPage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1LabelsPerPage.Location = New System.Drawing.Point(496, 168)
        Me.numF1LabelsPerPage.Name = "numF1LabelsPerPage"
        Me.numF1LabelsPerPage.Size = New System.Drawing.Size(48, 20)
        Me.numF1LabelsPerPage.TabIndex = 4
        Me.numF1LabelsPerPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1LabelsPerPage.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(360, 168)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(136, 23)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Maximum Labels per Page"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpColourScheme
        '
        Me.grpColourScheme.BackColor = System.Drawing.SystemColors.Control
        Me.grpColourScheme.Controls.Add(Me.tbxF1BarcodeFont)
        Me.grpColourScheme.Controls.Add(Me.Label2)
        Me.grpColourScheme.Controls.Add(Me.cmdBCFont)
        Me.grpColourScheme.Controls.Add(Me.tbxF1BC_FontStyle)
        Me.grpColourScheme.Controls.Add(Me.tbxF1BCSize)
        Me.grpColourScheme.Controls.Add(Me.Label16)
        Me.grpColourScheme.Controls.Add(Me.Label17)
        Me.grpColourScheme.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpColourScheme.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpColourScheme.Location = New System.Drawing.Point(8, 8)
        Me.grpColourScheme.Name = "grpColourScheme"
        Me.grpColourScheme.Size = New System.Drawing.Size(344, 88)
        Me.grpColourScheme.TabIndex = 1
        Me.grpColourScheme.TabStop = False
        Me.grpColourScheme.Text = "Barcode Appearance"
        '
        'tbxF1BarcodeFont
        '
        Me.tbxF1BarcodeFont.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF1BarcodeFont.Location = New System.Drawing.Point(72, 24)
        Me.tbxF1BarcodeFont.Name = "tbxF1BarcodeFont"
        Me.tbxF1BarcodeFont.ReadOnly = True
        Me.tbxF1BarcodeFont.Size = New System.Drawing.Size(176, 20)
        Me.tbxF1BarcodeFont.TabIndex = 8
        Me.tbxF1BarcodeFont.Text = "3 of 9 Barcode"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Barcode Font"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdBCFont
        '
        Me.cmdBCFont.BackColor = System.Drawing.Color.Transparent
        Me.cmdBCFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBCFont.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdBCFont.DisabledImage = CType(resources.GetObject("cmdBCFont.DisabledImage"), System.Drawing.Image)
        Me.cmdBCFont.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBCFont.ForeColor = System.Drawing.Color.Black
        Me.cmdBCFont.HoverImage = CType(resources.GetObject("cmdBCFont.HoverImage"), System.Drawing.Image)
        Me.cmdBCFont.Location = New System.Drawing.Point(256, 16)
        Me.cmdBCFont.Name = "cmdBCFont"
        Me.cmdBCFont.NormalImage = CType(resources.GetObject("cmdBCFont.NormalImage"), System.Drawing.Image)
        Me.cmdBCFont.PressedImage = CType(resources.GetObject("cmdBCFont.PressedImage"), System.Drawing.Image)
        Me.cmdBCFont.Size = New System.Drawing.Size(80, 72)
        Me.cmdBCFont.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdBCFont.TabIndex = 7
        Me.cmdBCFont.Text = "..."
        Me.cmdBCFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxF1BC_FontStyle
        '
        Me.tbxF1BC_FontStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF1BC_FontStyle.Location = New System.Drawing.Point(160, 56)
        Me.tbxF1BC_FontStyle.Name = "tbxF1BC_FontStyle"
        Me.tbxF1BC_FontStyle.ReadOnly = True
        Me.tbxF1BC_FontStyle.Size = New System.Drawing.Size(88, 20)
        Me.tbxF1BC_FontStyle.TabIndex = 8
        Me.tbxF1BC_FontStyle.Text = "Regular"
        '
        'tbxF1BCSize
        '
        Me.tbxF1BCSize.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF1BCSize.Location = New System.Drawing.Point(72, 56)
        Me.tbxF1BCSize.Name = "tbxF1BCSize"
        Me.tbxF1BCSize.Size = New System.Drawing.Size(48, 20)
        Me.tbxF1BCSize.TabIndex = 2
        Me.tbxF1BCSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxF1BCSize.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 23)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Size"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(128, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Style"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.Label3)
        Me.XpGroupBox2.Controls.Add(Me.numF1L1_StartPos_x)
        Me.XpGroupBox2.Controls.Add(Me.Label5)
        Me.XpGroupBox2.Controls.Add(Me.Label6)
        Me.XpGroupBox2.Controls.Add(Me.numF1L1_StartPos_y)
        Me.XpGroupBox2.Controls.Add(Me.Label7)
        Me.XpGroupBox2.Controls.Add(Me.numF1TitleSpace)
        Me.XpGroupBox2.Controls.Add(Me.Label9)
        Me.XpGroupBox2.Controls.Add(Me.Label10)
        Me.XpGroupBox2.Controls.Add(Me.Label11)
        Me.XpGroupBox2.Controls.Add(Me.numF1L2_StartPos_x)
        Me.XpGroupBox2.Controls.Add(Me.numF1L3_StartPos_x)
        Me.XpGroupBox2.Controls.Add(Me.Label14)
        Me.XpGroupBox2.Controls.Add(Me.Label12)
        Me.XpGroupBox2.Controls.Add(Me.Label13)
        Me.XpGroupBox2.Controls.Add(Me.numF1LabelHorSpacing)
        Me.XpGroupBox2.Controls.Add(Me.Label15)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.Location = New System.Drawing.Point(360, 8)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(304, 152)
        Me.XpGroupBox2.TabIndex = 1
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Position Settings (x and y)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Column 1 Start Position"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF1L1_StartPos_x
        '
        Me.numF1L1_StartPos_x.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1L1_StartPos_x.Location = New System.Drawing.Point(168, 24)
        Me.numF1L1_StartPos_x.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF1L1_StartPos_x.Name = "numF1L1_StartPos_x"
        Me.numF1L1_StartPos_x.Size = New System.Drawing.Size(48, 20)
        Me.numF1L1_StartPos_x.TabIndex = 2
        Me.numF1L1_StartPos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1L1_StartPos_x.Value = New Decimal(New Integer() {70, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(216, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "x"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(216, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "y"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF1L1_StartPos_y
        '
        Me.numF1L1_StartPos_y.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1L1_StartPos_y.Location = New System.Drawing.Point(232, 24)
        Me.numF1L1_StartPos_y.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF1L1_StartPos_y.Name = "numF1L1_StartPos_y"
        Me.numF1L1_StartPos_y.Size = New System.Drawing.Size(48, 20)
        Me.numF1L1_StartPos_y.TabIndex = 2
        Me.numF1L1_StartPos_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1L1_StartPos_y.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Title Space from Barcode"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF1TitleSpace
        '
        Me.numF1TitleSpace.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1TitleSpace.Location = New System.Drawing.Point(168, 120)
        Me.numF1TitleSpace.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF1TitleSpace.Name = "numF1TitleSpace"
        Me.numF1TitleSpace.Size = New System.Drawing.Size(48, 20)
        Me.numF1TitleSpace.TabIndex = 2
        Me.numF1TitleSpace.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1TitleSpace.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Column 2 Start Position"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Column 3 Start Position"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(216, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "x"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF1L2_StartPos_x
        '
        Me.numF1L2_StartPos_x.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1L2_StartPos_x.Location = New System.Drawing.Point(168, 48)
        Me.numF1L2_StartPos_x.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF1L2_StartPos_x.Name = "numF1L2_StartPos_x"
        Me.numF1L2_StartPos_x.Size = New System.Drawing.Size(48, 20)
        Me.numF1L2_StartPos_x.TabIndex = 2
        Me.numF1L2_StartPos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1L2_StartPos_x.Value = New Decimal(New Integer() {350, 0, 0, 0})
        '
        'numF1L3_StartPos_x
        '
        Me.numF1L3_StartPos_x.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1L3_StartPos_x.Location = New System.Drawing.Point(168, 72)
        Me.numF1L3_StartPos_x.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF1L3_StartPos_x.Name = "numF1L3_StartPos_x"
        Me.numF1L3_StartPos_x.Size = New System.Drawing.Size(48, 20)
        Me.numF1L3_StartPos_x.TabIndex = 2
        Me.numF1L3_StartPos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1L3_StartPos_x.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(216, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "x"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(280, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "y"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(216, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "y"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF1LabelHorSpacing
        '
        Me.numF1LabelHorSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF1LabelHorSpacing.Location = New System.Drawing.Point(168, 96)
        Me.numF1LabelHorSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF1LabelHorSpacing.Name = "numF1LabelHorSpacing"
        Me.numF1LabelHorSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF1LabelHorSpacing.TabIndex = 2
        Me.numF1LabelHorSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF1LabelHorSpacing.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 24)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Row Spacing"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox3
        '
        Me.XpGroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox3.Controls.Add(Me.chbF1ShowTagNo)
        Me.XpGroupBox3.Controls.Add(Me.tbxF1Title_FontStyle)
        Me.XpGroupBox3.Controls.Add(Me.Label4)
        Me.XpGroupBox3.Controls.Add(Me.tbxF1TitleFont)
        Me.XpGroupBox3.Controls.Add(Me.tbxF1TitleSize)
        Me.XpGroupBox3.Controls.Add(Me.cmdTitleFont)
        Me.XpGroupBox3.Controls.Add(Me.Label18)
        Me.XpGroupBox3.Controls.Add(Me.Label19)
        Me.XpGroupBox3.Controls.Add(Me.chbF1ShowTitle)
        Me.XpGroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox3.Location = New System.Drawing.Point(8, 104)
        Me.XpGroupBox3.Name = "XpGroupBox3"
        Me.XpGroupBox3.Size = New System.Drawing.Size(344, 104)
        Me.XpGroupBox3.TabIndex = 1
        Me.XpGroupBox3.TabStop = False
        Me.XpGroupBox3.Text = "Title Appearance"
        '
        'chbF1ShowTagNo
        '
        Me.chbF1ShowTagNo.BackColor = System.Drawing.Color.Transparent
        Me.chbF1ShowTagNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbF1ShowTagNo.Location = New System.Drawing.Point(16, 80)
        Me.chbF1ShowTagNo.Name = "chbF1ShowTagNo"
        Me.chbF1ShowTagNo.Size = New System.Drawing.Size(120, 16)
        Me.chbF1ShowTagNo.TabIndex = 10
        Me.chbF1ShowTagNo.Text = "Show Tag Number"
        '
        'tbxF1Title_FontStyle
        '
        Me.tbxF1Title_FontStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF1Title_FontStyle.Location = New System.Drawing.Point(160, 48)
        Me.tbxF1Title_FontStyle.Name = "tbxF1Title_FontStyle"
        Me.tbxF1Title_FontStyle.ReadOnly = True
        Me.tbxF1Title_FontStyle.Size = New System.Drawing.Size(88, 20)
        Me.tbxF1Title_FontStyle.TabIndex = 8
        Me.tbxF1Title_FontStyle.Text = "Bold"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Title Font"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxF1TitleFont
        '
        Me.tbxF1TitleFont.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF1TitleFont.Location = New System.Drawing.Point(72, 16)
        Me.tbxF1TitleFont.Name = "tbxF1TitleFont"
        Me.tbxF1TitleFont.ReadOnly = True
        Me.tbxF1TitleFont.Size = New System.Drawing.Size(176, 20)
        Me.tbxF1TitleFont.TabIndex = 8
        Me.tbxF1TitleFont.Text = "Trebuchet MS"
        '
        'tbxF1TitleSize
        '
        Me.tbxF1TitleSize.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF1TitleSize.Location = New System.Drawing.Point(72, 48)
        Me.tbxF1TitleSize.Name = "tbxF1TitleSize"
        Me.tbxF1TitleSize.Size = New System.Drawing.Size(48, 20)
        Me.tbxF1TitleSize.TabIndex = 2
        Me.tbxF1TitleSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxF1TitleSize.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'cmdTitleFont
        '
        Me.cmdTitleFont.BackColor = System.Drawing.Color.Transparent
        Me.cmdTitleFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTitleFont.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdTitleFont.DisabledImage = CType(resources.GetObject("cmdTitleFont.DisabledImage"), System.Drawing.Image)
        Me.cmdTitleFont.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTitleFont.ForeColor = System.Drawing.Color.Black
        Me.cmdTitleFont.HoverImage = CType(resources.GetObject("cmdTitleFont.HoverImage"), System.Drawing.Image)
        Me.cmdTitleFont.Location = New System.Drawing.Point(256, 16)
        Me.cmdTitleFont.Name = "cmdTitleFont"
        Me.cmdTitleFont.NormalImage = CType(resources.GetObject("cmdTitleFont.NormalImage"), System.Drawing.Image)
        Me.cmdTitleFont.PressedImage = CType(resources.GetObject("cmdTitleFont.PressedImage"), System.Drawing.Image)
        Me.cmdTitleFont.Size = New System.Drawing.Size(80, 72)
        Me.cmdTitleFont.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdTitleFont.TabIndex = 7
        Me.cmdTitleFont.Text = "..."
        Me.cmdTitleFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Size"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(128, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 23)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Style"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chbF1ShowTitle
        '
        Me.chbF1ShowTitle.BackColor = System.Drawing.Color.Transparent
        Me.chbF1ShowTitle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbF1ShowTitle.Location = New System.Drawing.Point(136, 80)
        Me.chbF1ShowTitle.Name = "chbF1ShowTitle"
        Me.chbF1ShowTitle.Size = New System.Drawing.Size(120, 16)
        Me.chbF1ShowTitle.TabIndex = 10
        Me.chbF1ShowTitle.Text = "Show Title"
        '
        'tabFormat2
        '
        Me.tabFormat2.Controls.Add(Me.tabFormat2_Tab)
        Me.tabFormat2.Location = New System.Drawing.Point(4, 25)
        Me.tabFormat2.Name = "tabFormat2"
        Me.tabFormat2.Size = New System.Drawing.Size(736, 211)
        Me.tabFormat2.TabIndex = 0
        Me.tabFormat2.Text = "Format 2"
        '
        'tabFormat2_Tab
        '
        Me.tabFormat2_Tab.Controls.Add(Me.TabPage1)
        Me.tabFormat2_Tab.Controls.Add(Me.TabPage2)
        Me.tabFormat2_Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabFormat2_Tab.Location = New System.Drawing.Point(0, 0)
        Me.tabFormat2_Tab.Name = "tabFormat2_Tab"
        Me.tabFormat2_Tab.SelectedIndex = 0
        Me.tabFormat2_Tab.Size = New System.Drawing.Size(736, 211)
        Me.tabFormat2_Tab.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BlendPanel1)
        Me.TabPage1.Controls.Add(Me.XpGroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(728, 182)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Font Settings"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox5)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox7)
        Me.BlendPanel1.Controls.Add(Me.numF2LabelsPerPage)
        Me.BlendPanel1.Controls.Add(Me.Label53)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(728, 182)
        Me.BlendPanel1.TabIndex = 4
        '
        'XpGroupBox5
        '
        Me.XpGroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox5.Controls.Add(Me.tbxF2BarcodeFont)
        Me.XpGroupBox5.Controls.Add(Me.Label21)
        Me.XpGroupBox5.Controls.Add(Me.cmdF2BC_Font)
        Me.XpGroupBox5.Controls.Add(Me.tbxF2BC_FontStyle)
        Me.XpGroupBox5.Controls.Add(Me.tbxF2BCSize)
        Me.XpGroupBox5.Controls.Add(Me.Label22)
        Me.XpGroupBox5.Controls.Add(Me.Label28)
        Me.XpGroupBox5.Controls.Add(Me.cmbF2BCAlign)
        Me.XpGroupBox5.Controls.Add(Me.Label52)
        Me.XpGroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox5.Name = "XpGroupBox5"
        Me.XpGroupBox5.Size = New System.Drawing.Size(344, 120)
        Me.XpGroupBox5.TabIndex = 1
        Me.XpGroupBox5.TabStop = False
        Me.XpGroupBox5.Text = "Barcode Appearance"
        '
        'tbxF2BarcodeFont
        '
        Me.tbxF2BarcodeFont.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF2BarcodeFont.Location = New System.Drawing.Point(72, 24)
        Me.tbxF2BarcodeFont.Name = "tbxF2BarcodeFont"
        Me.tbxF2BarcodeFont.ReadOnly = True
        Me.tbxF2BarcodeFont.Size = New System.Drawing.Size(176, 20)
        Me.tbxF2BarcodeFont.TabIndex = 8
        Me.tbxF2BarcodeFont.Text = "3 of 9 Barcode"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(16, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Barcode Font"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdF2BC_Font
        '
        Me.cmdF2BC_Font.BackColor = System.Drawing.Color.Transparent
        Me.cmdF2BC_Font.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdF2BC_Font.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdF2BC_Font.DisabledImage = CType(resources.GetObject("cmdF2BC_Font.DisabledImage"), System.Drawing.Image)
        Me.cmdF2BC_Font.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF2BC_Font.ForeColor = System.Drawing.Color.Black
        Me.cmdF2BC_Font.HoverImage = CType(resources.GetObject("cmdF2BC_Font.HoverImage"), System.Drawing.Image)
        Me.cmdF2BC_Font.Location = New System.Drawing.Point(256, 16)
        Me.cmdF2BC_Font.Name = "cmdF2BC_Font"
        Me.cmdF2BC_Font.NormalImage = CType(resources.GetObject("cmdF2BC_Font.NormalImage"), System.Drawing.Image)
        Me.cmdF2BC_Font.PressedImage = CType(resources.GetObject("cmdF2BC_Font.PressedImage"), System.Drawing.Image)
        Me.cmdF2BC_Font.Size = New System.Drawing.Size(80, 72)
        Me.cmdF2BC_Font.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdF2BC_Font.TabIndex = 7
        Me.cmdF2BC_Font.Text = "..."
        Me.cmdF2BC_Font.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxF2BC_FontStyle
        '
        Me.tbxF2BC_FontStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF2BC_FontStyle.Location = New System.Drawing.Point(160, 56)
        Me.tbxF2BC_FontStyle.Name = "tbxF2BC_FontStyle"
        Me.tbxF2BC_FontStyle.ReadOnly = True
        Me.tbxF2BC_FontStyle.Size = New System.Drawing.Size(88, 20)
        Me.tbxF2BC_FontStyle.TabIndex = 8
        Me.tbxF2BC_FontStyle.Text = "Regular"
        '
        'tbxF2BCSize
        '
        Me.tbxF2BCSize.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF2BCSize.Location = New System.Drawing.Point(72, 56)
        Me.tbxF2BCSize.Name = "tbxF2BCSize"
        Me.tbxF2BCSize.Size = New System.Drawing.Size(48, 20)
        Me.tbxF2BCSize.TabIndex = 2
        Me.tbxF2BCSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxF2BCSize.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 23)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Size"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(128, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 23)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Style"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbF2BCAlign
        '
        Me.cmbF2BCAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbF2BCAlign.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbF2BCAlign.Items.AddRange(New Object() {"Centre", "Left", "Right"})
        Me.cmbF2BCAlign.Location = New System.Drawing.Point(72, 88)
        Me.cmbF2BCAlign.Name = "cmbF2BCAlign"
        Me.cmbF2BCAlign.Size = New System.Drawing.Size(96, 24)
        Me.cmbF2BCAlign.TabIndex = 9
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(16, 88)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 23)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Align"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox7
        '
        Me.XpGroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox7.Controls.Add(Me.cmbF2TextAlign)
        Me.XpGroupBox7.Controls.Add(Me.tbxF2Text_FontStyle)
        Me.XpGroupBox7.Controls.Add(Me.Label40)
        Me.XpGroupBox7.Controls.Add(Me.tbxF2TextFont)
        Me.XpGroupBox7.Controls.Add(Me.tbxF2TextSize)
        Me.XpGroupBox7.Controls.Add(Me.cmdF2Text_Font)
        Me.XpGroupBox7.Controls.Add(Me.Label41)
        Me.XpGroupBox7.Controls.Add(Me.Label42)
        Me.XpGroupBox7.Controls.Add(Me.Label51)
        Me.XpGroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox7.Location = New System.Drawing.Point(360, 8)
        Me.XpGroupBox7.Name = "XpGroupBox7"
        Me.XpGroupBox7.Size = New System.Drawing.Size(344, 120)
        Me.XpGroupBox7.TabIndex = 1
        Me.XpGroupBox7.TabStop = False
        Me.XpGroupBox7.Text = "Text Appearance"
        '
        'cmbF2TextAlign
        '
        Me.cmbF2TextAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbF2TextAlign.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbF2TextAlign.Items.AddRange(New Object() {"Centre", "Left", "Right"})
        Me.cmbF2TextAlign.Location = New System.Drawing.Point(64, 88)
        Me.cmbF2TextAlign.Name = "cmbF2TextAlign"
        Me.cmbF2TextAlign.Size = New System.Drawing.Size(96, 24)
        Me.cmbF2TextAlign.TabIndex = 9
        '
        'tbxF2Text_FontStyle
        '
        Me.tbxF2Text_FontStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF2Text_FontStyle.Location = New System.Drawing.Point(160, 56)
        Me.tbxF2Text_FontStyle.Name = "tbxF2Text_FontStyle"
        Me.tbxF2Text_FontStyle.ReadOnly = True
        Me.tbxF2Text_FontStyle.Size = New System.Drawing.Size(88, 20)
        Me.tbxF2Text_FontStyle.TabIndex = 8
        Me.tbxF2Text_FontStyle.Text = "Bold"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 23)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Title Font"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxF2TextFont
        '
        Me.tbxF2TextFont.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF2TextFont.Location = New System.Drawing.Point(64, 24)
        Me.tbxF2TextFont.Name = "tbxF2TextFont"
        Me.tbxF2TextFont.ReadOnly = True
        Me.tbxF2TextFont.Size = New System.Drawing.Size(176, 20)
        Me.tbxF2TextFont.TabIndex = 8
        Me.tbxF2TextFont.Text = "Trebuchet MS"
        '
        'tbxF2TextSize
        '
        Me.tbxF2TextSize.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxF2TextSize.Location = New System.Drawing.Point(64, 56)
        Me.tbxF2TextSize.Name = "tbxF2TextSize"
        Me.tbxF2TextSize.Size = New System.Drawing.Size(48, 20)
        Me.tbxF2TextSize.TabIndex = 2
        Me.tbxF2TextSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxF2TextSize.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'cmdF2Text_Font
        '
        Me.cmdF2Text_Font.BackColor = System.Drawing.Color.Transparent
        Me.cmdF2Text_Font.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdF2Text_Font.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdF2Text_Font.DisabledImage = CType(resources.GetObject("cmdF2Text_Font.DisabledImage"), System.Drawing.Image)
        Me.cmdF2Text_Font.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF2Text_Font.ForeColor = System.Drawing.Color.Black
        Me.cmdF2Text_Font.HoverImage = CType(resources.GetObject("cmdF2Text_Font.HoverImage"), System.Drawing.Image)
        Me.cmdF2Text_Font.Location = New System.Drawing.Point(256, 16)
        Me.cmdF2Text_Font.Name = "cmdF2Text_Font"
        Me.cmdF2Text_Font.NormalImage = CType(resources.GetObject("cmdF2Text_Font.NormalImage"), System.Drawing.Image)
        Me.cmdF2Text_Font.PressedImage = CType(resources.GetObject("cmdF2Text_Font.PressedImage"), System.Drawing.Image)
        Me.cmdF2Text_Font.Size = New System.Drawing.Size(80, 72)
        Me.cmdF2Text_Font.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdF2Text_Font.TabIndex = 7
        Me.cmdF2Text_Font.Text = "..."
        Me.cmdF2Text_Font.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(16, 56)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(48, 23)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Size"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(128, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 23)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Style"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(16, 88)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 23)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Align"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2LabelsPerPage
        '
        Me.numF2LabelsPerPage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2LabelsPerPage.Location = New System.Drawing.Point(496, 136)
        Me.numF2LabelsPerPage.Name = "numF2LabelsPerPage"
        Me.numF2LabelsPerPage.Size = New System.Drawing.Size(48, 20)
        Me.numF2LabelsPerPage.TabIndex = 2
        Me.numF2LabelsPerPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2LabelsPerPage.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(360, 136)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(136, 23)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Maximum Labels per Page"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox8
        '
        Me.XpGroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox8.Controls.Add(Me.TextBox6)
        Me.XpGroupBox8.Controls.Add(Me.Label43)
        Me.XpGroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox8.Location = New System.Drawing.Point(32, 96)
        Me.XpGroupBox8.Name = "XpGroupBox8"
        Me.XpGroupBox8.Size = New System.Drawing.Size(400, 80)
        Me.XpGroupBox8.TabIndex = 0
        Me.XpGroupBox8.TabStop = False
        Me.XpGroupBox8.Text = "XpGroupBox1"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(112, 24)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.Text = ""
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(16, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Label1"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BlendPanel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(728, 182)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Position Settings (x and y)"
        Me.TabPage2.Visible = False
        '
        'BlendPanel3
        '
        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel3.Controls.Add(Me.XpGroupBox4)
        Me.BlendPanel3.Controls.Add(Me.XpGroupBox6)
        Me.BlendPanel3.Controls.Add(Me.grpLabelSize)
        Me.BlendPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel3.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel3.Name = "BlendPanel3"
        Me.BlendPanel3.Size = New System.Drawing.Size(728, 182)
        Me.BlendPanel3.TabIndex = 5
        '
        'XpGroupBox4
        '
        Me.XpGroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox4.Controls.Add(Me.Label8)
        Me.XpGroupBox4.Controls.Add(Me.numF2L1_StartPos_x)
        Me.XpGroupBox4.Controls.Add(Me.Label20)
        Me.XpGroupBox4.Controls.Add(Me.numF2L1_StartPos_y)
        Me.XpGroupBox4.Controls.Add(Me.Label23)
        Me.XpGroupBox4.Controls.Add(Me.Label24)
        Me.XpGroupBox4.Controls.Add(Me.Label25)
        Me.XpGroupBox4.Controls.Add(Me.numF2L2_StartPos_x)
        Me.XpGroupBox4.Controls.Add(Me.numF2L3_StartPos_x)
        Me.XpGroupBox4.Controls.Add(Me.Label26)
        Me.XpGroupBox4.Controls.Add(Me.Label27)
        Me.XpGroupBox4.Controls.Add(Me.Label49)
        Me.XpGroupBox4.Controls.Add(Me.numF2RowSpacing)
        Me.XpGroupBox4.Controls.Add(Me.Label50)
        Me.XpGroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox4.Name = "XpGroupBox4"
        Me.XpGroupBox4.Size = New System.Drawing.Size(304, 168)
        Me.XpGroupBox4.TabIndex = 3
        Me.XpGroupBox4.TabStop = False
        Me.XpGroupBox4.Text = "Label Positioning"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Column 1 Start Position"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2L1_StartPos_x
        '
        Me.numF2L1_StartPos_x.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2L1_StartPos_x.Location = New System.Drawing.Point(168, 24)
        Me.numF2L1_StartPos_x.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2L1_StartPos_x.Name = "numF2L1_StartPos_x"
        Me.numF2L1_StartPos_x.Size = New System.Drawing.Size(48, 20)
        Me.numF2L1_StartPos_x.TabIndex = 2
        Me.numF2L1_StartPos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2L1_StartPos_x.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(216, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 23)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "x"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2L1_StartPos_y
        '
        Me.numF2L1_StartPos_y.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2L1_StartPos_y.Location = New System.Drawing.Point(232, 24)
        Me.numF2L1_StartPos_y.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2L1_StartPos_y.Name = "numF2L1_StartPos_y"
        Me.numF2L1_StartPos_y.Size = New System.Drawing.Size(48, 20)
        Me.numF2L1_StartPos_y.TabIndex = 2
        Me.numF2L1_StartPos_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2L1_StartPos_y.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(152, 23)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Column 2 Start Position"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(152, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Column 3 Start Position"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(216, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "x"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2L2_StartPos_x
        '
        Me.numF2L2_StartPos_x.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2L2_StartPos_x.Location = New System.Drawing.Point(168, 48)
        Me.numF2L2_StartPos_x.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2L2_StartPos_x.Name = "numF2L2_StartPos_x"
        Me.numF2L2_StartPos_x.Size = New System.Drawing.Size(48, 20)
        Me.numF2L2_StartPos_x.TabIndex = 2
        Me.numF2L2_StartPos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2L2_StartPos_x.Value = New Decimal(New Integer() {310, 0, 0, 0})
        '
        'numF2L3_StartPos_x
        '
        Me.numF2L3_StartPos_x.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2L3_StartPos_x.Location = New System.Drawing.Point(168, 72)
        Me.numF2L3_StartPos_x.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2L3_StartPos_x.Name = "numF2L3_StartPos_x"
        Me.numF2L3_StartPos_x.Size = New System.Drawing.Size(48, 20)
        Me.numF2L3_StartPos_x.TabIndex = 2
        Me.numF2L3_StartPos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2L3_StartPos_x.Value = New Decimal(New Integer() {570, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(216, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 23)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "x"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(280, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 23)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "y"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(8, 96)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(152, 23)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Row Spacing"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2RowSpacing
        '
        Me.numF2RowSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2RowSpacing.Location = New System.Drawing.Point(168, 96)
        Me.numF2RowSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2RowSpacing.Name = "numF2RowSpacing"
        Me.numF2RowSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2RowSpacing.TabIndex = 2
        Me.numF2RowSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2RowSpacing.Value = New Decimal(New Integer() {135, 0, 0, 0})
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(216, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(16, 23)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "y"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XpGroupBox6
        '
        Me.XpGroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox6.Controls.Add(Me.Label29)
        Me.XpGroupBox6.Controls.Add(Me.numF2TitleSpacing)
        Me.XpGroupBox6.Controls.Add(Me.Label30)
        Me.XpGroupBox6.Controls.Add(Me.Label31)
        Me.XpGroupBox6.Controls.Add(Me.numF2BCSpacing)
        Me.XpGroupBox6.Controls.Add(Me.Label32)
        Me.XpGroupBox6.Controls.Add(Me.numF2TagSpacing)
        Me.XpGroupBox6.Controls.Add(Me.Label33)
        Me.XpGroupBox6.Controls.Add(Me.Label34)
        Me.XpGroupBox6.Controls.Add(Me.Label36)
        Me.XpGroupBox6.Controls.Add(Me.Label37)
        Me.XpGroupBox6.Controls.Add(Me.Label39)
        Me.XpGroupBox6.Controls.Add(Me.Label44)
        Me.XpGroupBox6.Controls.Add(Me.numF2ShopNameSpacing)
        Me.XpGroupBox6.Controls.Add(Me.Label45)
        Me.XpGroupBox6.Controls.Add(Me.numF2ContactPsnSpacing)
        Me.XpGroupBox6.Controls.Add(Me.Label46)
        Me.XpGroupBox6.Controls.Add(Me.numF2ContactTelSpacing)
        Me.XpGroupBox6.Controls.Add(Me.Label47)
        Me.XpGroupBox6.Controls.Add(Me.Label48)
        Me.XpGroupBox6.Controls.Add(Me.numF2AddressSpacing)
        Me.XpGroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox6.Location = New System.Drawing.Point(320, 56)
        Me.XpGroupBox6.Name = "XpGroupBox6"
        Me.XpGroupBox6.Size = New System.Drawing.Size(400, 120)
        Me.XpGroupBox6.TabIndex = 3
        Me.XpGroupBox6.TabStop = False
        Me.XpGroupBox6.Text = "Text Spacing"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 23)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Title Spacing"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2TitleSpacing
        '
        Me.numF2TitleSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2TitleSpacing.Location = New System.Drawing.Point(128, 16)
        Me.numF2TitleSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2TitleSpacing.Name = "numF2TitleSpacing"
        Me.numF2TitleSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2TitleSpacing.TabIndex = 2
        Me.numF2TitleSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2TitleSpacing.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(176, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "y"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 23)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Barcode Spacing"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2BCSpacing
        '
        Me.numF2BCSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2BCSpacing.Location = New System.Drawing.Point(128, 64)
        Me.numF2BCSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2BCSpacing.Name = "numF2BCSpacing"
        Me.numF2BCSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2BCSpacing.TabIndex = 2
        Me.numF2BCSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2BCSpacing.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(176, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 23)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "y"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2TagSpacing
        '
        Me.numF2TagSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2TagSpacing.Location = New System.Drawing.Point(128, 40)
        Me.numF2TagSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2TagSpacing.Name = "numF2TagSpacing"
        Me.numF2TagSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2TagSpacing.TabIndex = 2
        Me.numF2TagSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2TagSpacing.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(176, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 23)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "y"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(112, 23)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Tag Number Spacing"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(8, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 23)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Shopname Spacing"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(200, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(112, 23)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Address Spacing"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(200, 40)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(128, 23)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Contact Person Spacing"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(200, 64)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(128, 23)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Contact Tel Spacing"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2ShopNameSpacing
        '
        Me.numF2ShopNameSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2ShopNameSpacing.Location = New System.Drawing.Point(128, 88)
        Me.numF2ShopNameSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2ShopNameSpacing.Name = "numF2ShopNameSpacing"
        Me.numF2ShopNameSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2ShopNameSpacing.TabIndex = 2
        Me.numF2ShopNameSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2ShopNameSpacing.Value = New Decimal(New Integer() {27, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(176, 88)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 23)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "y"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2ContactPsnSpacing
        '
        Me.numF2ContactPsnSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2ContactPsnSpacing.Location = New System.Drawing.Point(328, 40)
        Me.numF2ContactPsnSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2ContactPsnSpacing.Name = "numF2ContactPsnSpacing"
        Me.numF2ContactPsnSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2ContactPsnSpacing.TabIndex = 2
        Me.numF2ContactPsnSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2ContactPsnSpacing.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Gray
        Me.Label46.Location = New System.Drawing.Point(376, 40)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 23)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "y"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2ContactTelSpacing
        '
        Me.numF2ContactTelSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2ContactTelSpacing.Location = New System.Drawing.Point(328, 64)
        Me.numF2ContactTelSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2ContactTelSpacing.Name = "numF2ContactTelSpacing"
        Me.numF2ContactTelSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2ContactTelSpacing.TabIndex = 2
        Me.numF2ContactTelSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2ContactTelSpacing.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(376, 64)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 23)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "y"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(376, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 23)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "y"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2AddressSpacing
        '
        Me.numF2AddressSpacing.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2AddressSpacing.Location = New System.Drawing.Point(328, 16)
        Me.numF2AddressSpacing.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2AddressSpacing.Name = "numF2AddressSpacing"
        Me.numF2AddressSpacing.Size = New System.Drawing.Size(48, 20)
        Me.numF2AddressSpacing.TabIndex = 2
        Me.numF2AddressSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2AddressSpacing.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'grpLabelSize
        '
        Me.grpLabelSize.BackColor = System.Drawing.SystemColors.Control
        Me.grpLabelSize.Controls.Add(Me.Label38)
        Me.grpLabelSize.Controls.Add(Me.Label35)
        Me.grpLabelSize.Controls.Add(Me.numF2_lblWidth)
        Me.grpLabelSize.Controls.Add(Me.numF2_lblHeight)
        Me.grpLabelSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLabelSize.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLabelSize.Location = New System.Drawing.Point(320, 8)
        Me.grpLabelSize.Name = "grpLabelSize"
        Me.grpLabelSize.Size = New System.Drawing.Size(400, 40)
        Me.grpLabelSize.TabIndex = 3
        Me.grpLabelSize.TabStop = False
        Me.grpLabelSize.Text = "Label Size"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(120, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 16)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "Height"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Width"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numF2_lblWidth
        '
        Me.numF2_lblWidth.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2_lblWidth.Location = New System.Drawing.Point(56, 16)
        Me.numF2_lblWidth.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2_lblWidth.Name = "numF2_lblWidth"
        Me.numF2_lblWidth.Size = New System.Drawing.Size(48, 20)
        Me.numF2_lblWidth.TabIndex = 2
        Me.numF2_lblWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2_lblWidth.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'numF2_lblHeight
        '
        Me.numF2_lblHeight.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numF2_lblHeight.Location = New System.Drawing.Point(168, 16)
        Me.numF2_lblHeight.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numF2_lblHeight.Name = "numF2_lblHeight"
        Me.numF2_lblHeight.Size = New System.Drawing.Size(48, 20)
        Me.numF2_lblHeight.TabIndex = 2
        Me.numF2_lblHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numF2_lblHeight.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PrintPrev_Labels
        '
        Me.PrintPrev_Labels.AutoZoom = False
        Me.PrintPrev_Labels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPrev_Labels.Document = Me.printDoc_Format1
        Me.PrintPrev_Labels.Location = New System.Drawing.Point(0, 0)
        Me.PrintPrev_Labels.Name = "PrintPrev_Labels"
        Me.PrintPrev_Labels.Size = New System.Drawing.Size(732, 244)
        Me.PrintPrev_Labels.TabIndex = 0
        Me.PrintPrev_Labels.Zoom = 0.8
        '
        'printDoc_Format1
        '
        Me.printDoc_Format1.DocumentName = "Format1"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PrintPrev_Labels)
        Me.Panel1.Location = New System.Drawing.Point(0, 280)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(736, 248)
        Me.Panel1.TabIndex = 2
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        '
        'printDoc_Format2
        '
        Me.printDoc_Format2.DocumentName = "Format2"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_BarcodeLabels
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(738, 528)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.tabFormats)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_BarCodeLabels.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_BarcodeLabels"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Label Options"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox1.ResumeLayout(False)
        Me.tabFormats.ResumeLayout(False)
        Me.tabFormat1.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        CType(Me.numF1LabelsPerPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpColourScheme.ResumeLayout(False)
        CType(Me.tbxF1BCSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox2.ResumeLayout(False)
        CType(Me.numF1L1_StartPos_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF1L1_StartPos_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF1TitleSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF1L2_StartPos_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF1L3_StartPos_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF1LabelHorSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox3.ResumeLayout(False)
        CType(Me.tbxF1TitleSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFormat2.ResumeLayout(False)
        Me.tabFormat2_Tab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox5.ResumeLayout(False)
        CType(Me.tbxF2BCSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox7.ResumeLayout(False)
        CType(Me.tbxF2TextSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2LabelsPerPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox8.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.BlendPanel3.ResumeLayout(False)
        Me.XpGroupBox4.ResumeLayout(False)
        CType(Me.numF2L1_StartPos_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2L1_StartPos_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2L2_StartPos_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2L3_StartPos_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2RowSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox6.ResumeLayout(False)
        CType(Me.numF2TitleSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2BCSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2TagSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2ShopNameSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2ContactPsnSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2ContactTelSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2AddressSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLabelSize.ResumeLayout(False)
        CType(Me.numF2_lblWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numF2_lblHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
