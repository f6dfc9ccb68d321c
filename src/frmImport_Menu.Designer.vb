<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport_Menu
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents grpImportCustomers As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdCust_OpenTemplate As VbPowerPack.ImageButton
    Friend WithEvents cmdCust_Import As VbPowerPack.ImageButton
    Friend WithEvents cmdCust_WatchVideo As VbPowerPack.ImageButton
    Friend WithEvents grpImportRentalsF1 As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdRentalsF1_OpenTemplate As VbPowerPack.ImageButton
    Friend WithEvents cmdRentalsF1_Import As VbPowerPack.ImageButton
    Friend WithEvents grpImportRentalsF2 As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdRentalsF2_OpenTemplate As VbPowerPack.ImageButton
    Friend WithEvents cmdRentalsF2_WatchVideo As VbPowerPack.ImageButton
    Friend WithEvents cmdRentalsF2_Import As VbPowerPack.ImageButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents picCust_ExcelTemplate As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImport_Menu))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpImportCustomers = New NETXP.Controls.XPGroupBox
        Me.picCust_ExcelTemplate = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdCust_OpenTemplate = New VbPowerPack.ImageButton
        Me.cmdCust_Import = New VbPowerPack.ImageButton
        Me.cmdCust_WatchVideo = New VbPowerPack.ImageButton
        Me.grpImportRentalsF1 = New NETXP.Controls.XPGroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdRentalsF1_OpenTemplate = New VbPowerPack.ImageButton
        Me.cmdRentalsF1_Import = New VbPowerPack.ImageButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.grpImportRentalsF2 = New NETXP.Controls.XPGroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmdRentalsF2_OpenTemplate = New VbPowerPack.ImageButton
        Me.cmdRentalsF2_WatchVideo = New VbPowerPack.ImageButton
        Me.cmdRentalsF2_Import = New VbPowerPack.ImageButton
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpImportCustomers.SuspendLayout()
        Me.grpImportRentalsF1.SuspendLayout()
        Me.grpImportRentalsF2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(802, 37)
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
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpImportCustomers)
        Me.BlendPanel1.Controls.Add(Me.grpImportRentalsF1)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.Label5)
        Me.BlendPanel1.Controls.Add(Me.Label3)
        Me.BlendPanel1.Controls.Add(Me.Label4)
        Me.BlendPanel1.Controls.Add(Me.Label6)
        Me.BlendPanel1.Controls.Add(Me.Label7)
        Me.BlendPanel1.Controls.Add(Me.Label8)
        Me.BlendPanel1.Controls.Add(Me.grpImportRentalsF2)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 37)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(802, 587)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpImportCustomers
        '
        Me.grpImportCustomers.BackColor = System.Drawing.SystemColors.Control
        Me.grpImportCustomers.Controls.Add(Me.picCust_ExcelTemplate)
        Me.grpImportCustomers.Controls.Add(Me.Label10)
        Me.grpImportCustomers.Controls.Add(Me.cmdCust_OpenTemplate)
        Me.grpImportCustomers.Controls.Add(Me.cmdCust_Import)
        Me.grpImportCustomers.Controls.Add(Me.cmdCust_WatchVideo)
        Me.grpImportCustomers.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpImportCustomers.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpImportCustomers.Location = New System.Drawing.Point(8, 128)
        Me.grpImportCustomers.Name = "grpImportCustomers"
        Me.grpImportCustomers.Size = New System.Drawing.Size(784, 128)
        Me.grpImportCustomers.TabIndex = 0
        Me.grpImportCustomers.TabStop = False
        Me.grpImportCustomers.Text = "Import Customers"
        '
        'picCust_ExcelTemplate
        '
        Me.picCust_ExcelTemplate.BackColor = System.Drawing.Color.Transparent
        Me.picCust_ExcelTemplate.Image = CType(resources.GetObject("picCust_ExcelTemplate.Image"), System.Drawing.Image)
        Me.picCust_ExcelTemplate.Location = New System.Drawing.Point(8, 40)
        Me.picCust_ExcelTemplate.Name = "picCust_ExcelTemplate"
        Me.picCust_ExcelTemplate.Size = New System.Drawing.Size(576, 72)
        Me.picCust_ExcelTemplate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCust_ExcelTemplate.TabIndex = 8
        Me.picCust_ExcelTemplate.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(496, 24)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "This format requires each customer to be captured on a single line example:"
        '
        'cmdCust_OpenTemplate
        '
        Me.cmdCust_OpenTemplate.BackColor = System.Drawing.Color.Transparent
        Me.cmdCust_OpenTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCust_OpenTemplate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCust_OpenTemplate.DisabledImage = CType(resources.GetObject("cmdCust_OpenTemplate.DisabledImage"), System.Drawing.Image)
        Me.cmdCust_OpenTemplate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCust_OpenTemplate.ForeColor = System.Drawing.Color.Black
        Me.cmdCust_OpenTemplate.HoverImage = CType(resources.GetObject("cmdCust_OpenTemplate.HoverImage"), System.Drawing.Image)
        Me.cmdCust_OpenTemplate.Location = New System.Drawing.Point(688, 24)
        Me.cmdCust_OpenTemplate.Name = "cmdCust_OpenTemplate"
        Me.cmdCust_OpenTemplate.NormalImage = CType(resources.GetObject("cmdCust_OpenTemplate.NormalImage"), System.Drawing.Image)
        Me.cmdCust_OpenTemplate.PressedImage = CType(resources.GetObject("cmdCust_OpenTemplate.PressedImage"), System.Drawing.Image)
        Me.cmdCust_OpenTemplate.Size = New System.Drawing.Size(88, 40)
        Me.cmdCust_OpenTemplate.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdCust_OpenTemplate.TabIndex = 5
        Me.cmdCust_OpenTemplate.Text = "Open Excel Template"
        Me.cmdCust_OpenTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCust_Import
        '
        Me.cmdCust_Import.BackColor = System.Drawing.Color.Transparent
        Me.cmdCust_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCust_Import.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCust_Import.DisabledImage = CType(resources.GetObject("cmdCust_Import.DisabledImage"), System.Drawing.Image)
        Me.cmdCust_Import.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCust_Import.ForeColor = System.Drawing.Color.Black
        Me.cmdCust_Import.HoverImage = CType(resources.GetObject("cmdCust_Import.HoverImage"), System.Drawing.Image)
        Me.cmdCust_Import.Location = New System.Drawing.Point(688, 72)
        Me.cmdCust_Import.Name = "cmdCust_Import"
        Me.cmdCust_Import.NormalImage = CType(resources.GetObject("cmdCust_Import.NormalImage"), System.Drawing.Image)
        Me.cmdCust_Import.PressedImage = CType(resources.GetObject("cmdCust_Import.PressedImage"), System.Drawing.Image)
        Me.cmdCust_Import.Size = New System.Drawing.Size(88, 40)
        Me.cmdCust_Import.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdCust_Import.TabIndex = 5
        Me.cmdCust_Import.Text = "Import"
        Me.cmdCust_Import.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCust_WatchVideo
        '
        Me.cmdCust_WatchVideo.BackColor = System.Drawing.Color.Transparent
        Me.cmdCust_WatchVideo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCust_WatchVideo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCust_WatchVideo.DisabledImage = CType(resources.GetObject("cmdCust_WatchVideo.DisabledImage"), System.Drawing.Image)
        Me.cmdCust_WatchVideo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCust_WatchVideo.ForeColor = System.Drawing.Color.Black
        Me.cmdCust_WatchVideo.HoverImage = CType(resources.GetObject("cmdCust_WatchVideo.HoverImage"), System.Drawing.Image)
        Me.cmdCust_WatchVideo.Location = New System.Drawing.Point(592, 24)
        Me.cmdCust_WatchVideo.Name = "cmdCust_WatchVideo"
        Me.cmdCust_WatchVideo.NormalImage = CType(resources.GetObject("cmdCust_WatchVideo.NormalImage"), System.Drawing.Image)
        Me.cmdCust_WatchVideo.PressedImage = CType(resources.GetObject("cmdCust_WatchVideo.PressedImage"), System.Drawing.Image)
        Me.cmdCust_WatchVideo.Size = New System.Drawing.Size(88, 40)
        Me.cmdCust_WatchVideo.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdCust_WatchVideo.TabIndex = 5
        Me.cmdCust_WatchVideo.Text = "Watch Video"
        Me.cmdCust_WatchVideo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpImportRentalsF1
        '
        Me.grpImportRentalsF1.BackColor = System.Drawing.SystemColors.Control
        Me.grpImportRentalsF1.Controls.Add(Me.PictureBox1)
        Me.grpImportRentalsF1.Controls.Add(Me.Label1)
        Me.grpImportRentalsF1.Controls.Add(Me.cmdRentalsF1_OpenTemplate)
        Me.grpImportRentalsF1.Controls.Add(Me.cmdRentalsF1_Import)
        Me.grpImportRentalsF1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpImportRentalsF1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpImportRentalsF1.Location = New System.Drawing.Point(8, 272)
        Me.grpImportRentalsF1.Name = "grpImportRentalsF1"
        Me.grpImportRentalsF1.Size = New System.Drawing.Size(784, 144)
        Me.grpImportRentalsF1.TabIndex = 0
        Me.grpImportRentalsF1.TabStop = False
        Me.grpImportRentalsF1.Text = "Import Rentals (Format 1)"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(624, 88)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(672, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "This format requires each rental to be captured on a single line. If a rental has" & _
            " more than 1 item it must be captured as follows:"
        '
        'cmdRentalsF1_OpenTemplate
        '
        Me.cmdRentalsF1_OpenTemplate.BackColor = System.Drawing.Color.Transparent
        Me.cmdRentalsF1_OpenTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentalsF1_OpenTemplate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRentalsF1_OpenTemplate.DisabledImage = CType(resources.GetObject("cmdRentalsF1_OpenTemplate.DisabledImage"), System.Drawing.Image)
        Me.cmdRentalsF1_OpenTemplate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalsF1_OpenTemplate.ForeColor = System.Drawing.Color.Black
        Me.cmdRentalsF1_OpenTemplate.HoverImage = CType(resources.GetObject("cmdRentalsF1_OpenTemplate.HoverImage"), System.Drawing.Image)
        Me.cmdRentalsF1_OpenTemplate.Location = New System.Drawing.Point(688, 24)
        Me.cmdRentalsF1_OpenTemplate.Name = "cmdRentalsF1_OpenTemplate"
        Me.cmdRentalsF1_OpenTemplate.NormalImage = CType(resources.GetObject("cmdRentalsF1_OpenTemplate.NormalImage"), System.Drawing.Image)
        Me.cmdRentalsF1_OpenTemplate.PressedImage = CType(resources.GetObject("cmdRentalsF1_OpenTemplate.PressedImage"), System.Drawing.Image)
        Me.cmdRentalsF1_OpenTemplate.Size = New System.Drawing.Size(88, 40)
        Me.cmdRentalsF1_OpenTemplate.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdRentalsF1_OpenTemplate.TabIndex = 5
        Me.cmdRentalsF1_OpenTemplate.Text = "Open Excel Template"
        Me.cmdRentalsF1_OpenTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRentalsF1_Import
        '
        Me.cmdRentalsF1_Import.BackColor = System.Drawing.Color.Transparent
        Me.cmdRentalsF1_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentalsF1_Import.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRentalsF1_Import.DisabledImage = CType(resources.GetObject("cmdRentalsF1_Import.DisabledImage"), System.Drawing.Image)
        Me.cmdRentalsF1_Import.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalsF1_Import.ForeColor = System.Drawing.Color.Black
        Me.cmdRentalsF1_Import.HoverImage = CType(resources.GetObject("cmdRentalsF1_Import.HoverImage"), System.Drawing.Image)
        Me.cmdRentalsF1_Import.Location = New System.Drawing.Point(688, 72)
        Me.cmdRentalsF1_Import.Name = "cmdRentalsF1_Import"
        Me.cmdRentalsF1_Import.NormalImage = CType(resources.GetObject("cmdRentalsF1_Import.NormalImage"), System.Drawing.Image)
        Me.cmdRentalsF1_Import.PressedImage = CType(resources.GetObject("cmdRentalsF1_Import.PressedImage"), System.Drawing.Image)
        Me.cmdRentalsF1_Import.Size = New System.Drawing.Size(88, 40)
        Me.cmdRentalsF1_Import.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdRentalsF1_Import.TabIndex = 5
        Me.cmdRentalsF1_Import.Text = "Import"
        Me.cmdRentalsF1_Import.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "General Instructions:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(296, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "3> Save and Close the excel template."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "1> Open the excel template provided."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(312, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(432, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "2> Paste your data into the spread sheet (Note: Some formatting may be required)."
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(784, 32)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "In this section you can import customers and rentals. You must have Microsoft Exc" & _
            "el installed. Excel templates have been provided to help you with this process."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(312, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(224, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "4> Return to this menu and click Import."
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(296, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Video Junky will fetch the data from the excel template."
        '
        'grpImportRentalsF2
        '
        Me.grpImportRentalsF2.BackColor = System.Drawing.SystemColors.Control
        Me.grpImportRentalsF2.Controls.Add(Me.Label11)
        Me.grpImportRentalsF2.Controls.Add(Me.PictureBox2)
        Me.grpImportRentalsF2.Controls.Add(Me.Label9)
        Me.grpImportRentalsF2.Controls.Add(Me.cmdRentalsF2_OpenTemplate)
        Me.grpImportRentalsF2.Controls.Add(Me.cmdRentalsF2_WatchVideo)
        Me.grpImportRentalsF2.Controls.Add(Me.cmdRentalsF2_Import)
        Me.grpImportRentalsF2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpImportRentalsF2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpImportRentalsF2.Location = New System.Drawing.Point(8, 424)
        Me.grpImportRentalsF2.Name = "grpImportRentalsF2"
        Me.grpImportRentalsF2.Size = New System.Drawing.Size(784, 160)
        Me.grpImportRentalsF2.TabIndex = 0
        Me.grpImportRentalsF2.TabStop = False
        Me.grpImportRentalsF2.Text = "Import Rentals (Format 2)"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(224, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "NOTE: THE TITLE MUST BE THE SAME."
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(632, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(664, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "This format requires each rental to be captured on a single line. If a rental has" & _
            " more than 1 item it must be captured as follows:"
        '
        'cmdRentalsF2_OpenTemplate
        '
        Me.cmdRentalsF2_OpenTemplate.BackColor = System.Drawing.Color.Transparent
        Me.cmdRentalsF2_OpenTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentalsF2_OpenTemplate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRentalsF2_OpenTemplate.DisabledImage = CType(resources.GetObject("cmdRentalsF2_OpenTemplate.DisabledImage"), System.Drawing.Image)
        Me.cmdRentalsF2_OpenTemplate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalsF2_OpenTemplate.ForeColor = System.Drawing.Color.Black
        Me.cmdRentalsF2_OpenTemplate.HoverImage = CType(resources.GetObject("cmdRentalsF2_OpenTemplate.HoverImage"), System.Drawing.Image)
        Me.cmdRentalsF2_OpenTemplate.Location = New System.Drawing.Point(688, 64)
        Me.cmdRentalsF2_OpenTemplate.Name = "cmdRentalsF2_OpenTemplate"
        Me.cmdRentalsF2_OpenTemplate.NormalImage = CType(resources.GetObject("cmdRentalsF2_OpenTemplate.NormalImage"), System.Drawing.Image)
        Me.cmdRentalsF2_OpenTemplate.PressedImage = CType(resources.GetObject("cmdRentalsF2_OpenTemplate.PressedImage"), System.Drawing.Image)
        Me.cmdRentalsF2_OpenTemplate.Size = New System.Drawing.Size(88, 40)
        Me.cmdRentalsF2_OpenTemplate.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdRentalsF2_OpenTemplate.TabIndex = 5
        Me.cmdRentalsF2_OpenTemplate.Text = "Open Excel Template"
        Me.cmdRentalsF2_OpenTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRentalsF2_WatchVideo
        '
        Me.cmdRentalsF2_WatchVideo.BackColor = System.Drawing.Color.Transparent
        Me.cmdRentalsF2_WatchVideo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentalsF2_WatchVideo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRentalsF2_WatchVideo.DisabledImage = CType(resources.GetObject("cmdRentalsF2_WatchVideo.DisabledImage"), System.Drawing.Image)
        Me.cmdRentalsF2_WatchVideo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalsF2_WatchVideo.ForeColor = System.Drawing.Color.Black
        Me.cmdRentalsF2_WatchVideo.HoverImage = CType(resources.GetObject("cmdRentalsF2_WatchVideo.HoverImage"), System.Drawing.Image)
        Me.cmdRentalsF2_WatchVideo.Location = New System.Drawing.Point(688, 16)
        Me.cmdRentalsF2_WatchVideo.Name = "cmdRentalsF2_WatchVideo"
        Me.cmdRentalsF2_WatchVideo.NormalImage = CType(resources.GetObject("cmdRentalsF2_WatchVideo.NormalImage"), System.Drawing.Image)
        Me.cmdRentalsF2_WatchVideo.PressedImage = CType(resources.GetObject("cmdRentalsF2_WatchVideo.PressedImage"), System.Drawing.Image)
        Me.cmdRentalsF2_WatchVideo.Size = New System.Drawing.Size(88, 40)
        Me.cmdRentalsF2_WatchVideo.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdRentalsF2_WatchVideo.TabIndex = 5
        Me.cmdRentalsF2_WatchVideo.Text = "Watch Video"
        Me.cmdRentalsF2_WatchVideo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRentalsF2_Import
        '
        Me.cmdRentalsF2_Import.BackColor = System.Drawing.Color.Transparent
        Me.cmdRentalsF2_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentalsF2_Import.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRentalsF2_Import.DisabledImage = CType(resources.GetObject("cmdRentalsF2_Import.DisabledImage"), System.Drawing.Image)
        Me.cmdRentalsF2_Import.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalsF2_Import.ForeColor = System.Drawing.Color.Black
        Me.cmdRentalsF2_Import.HoverImage = CType(resources.GetObject("cmdRentalsF2_Import.HoverImage"), System.Drawing.Image)
        Me.cmdRentalsF2_Import.Location = New System.Drawing.Point(688, 112)
        Me.cmdRentalsF2_Import.Name = "cmdRentalsF2_Import"
        Me.cmdRentalsF2_Import.NormalImage = CType(resources.GetObject("cmdRentalsF2_Import.NormalImage"), System.Drawing.Image)
        Me.cmdRentalsF2_Import.PressedImage = CType(resources.GetObject("cmdRentalsF2_Import.PressedImage"), System.Drawing.Image)
        Me.cmdRentalsF2_Import.Size = New System.Drawing.Size(88, 40)
        Me.cmdRentalsF2_Import.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdRentalsF2_Import.TabIndex = 5
        Me.cmdRentalsF2_Import.Text = "Import"
        Me.cmdRentalsF2_Import.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmImport_Menu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(802, 624)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport_Menu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Data"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpImportCustomers.ResumeLayout(False)
        Me.grpImportRentalsF1.ResumeLayout(False)
        Me.grpImportRentalsF2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
