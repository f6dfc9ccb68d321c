<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabAlerts1 As System.Windows.Forms.TabPage
    Friend WithEvents tabNotifications As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdAppearanceSet As VbPowerPack.ImageButton
    Friend WithEvents cmdDBOptions As VbPowerPack.ImageButton
    Friend WithEvents cmdEMailSettings As VbPowerPack.ImageButton
    Friend WithEvents cmdSMSsettings As VbPowerPack.ImageButton
    Friend WithEvents cmdNetworkSetup As VbPowerPack.ImageButton
    Friend WithEvents cmdStoreInformation As VbPowerPack.ImageButton
    Friend WithEvents cmdLabelSettings As VbPowerPack.ImageButton
    Friend WithEvents cmdReceiptOptions As VbPowerPack.ImageButton
    Friend WithEvents cmdFingerprint_Setup As VbPowerPack.ImageButton
    Friend WithEvents cmdCustomerOptions As VbPowerPack.ImageButton
    Friend WithEvents cmdTaxOptions As VbPowerPack.ImageButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdAppearanceSet = New VbPowerPack.ImageButton
        Me.cmdDBOptions = New VbPowerPack.ImageButton
        Me.cmdEMailSettings = New VbPowerPack.ImageButton
        Me.cmdSMSsettings = New VbPowerPack.ImageButton
        Me.cmdCustomerOptions = New VbPowerPack.ImageButton
        Me.cmdNetworkSetup = New VbPowerPack.ImageButton
        Me.cmdStoreInformation = New VbPowerPack.ImageButton
        Me.cmdLabelSettings = New VbPowerPack.ImageButton
        Me.cmdReceiptOptions = New VbPowerPack.ImageButton
        Me.cmdFingerprint_Setup = New VbPowerPack.ImageButton
        Me.cmdTaxOptions = New VbPowerPack.ImageButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 7695
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(714, 39)
        Me.CommandBar1.TabIndex = 3
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.AutoScroll = True
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.Color.White)
        Me.BlendPanel1.Controls.Add(Me.cmdAppearanceSet)
        Me.BlendPanel1.Controls.Add(Me.cmdDBOptions)
        Me.BlendPanel1.Controls.Add(Me.cmdEMailSettings)
        Me.BlendPanel1.Controls.Add(Me.cmdSMSsettings)
        Me.BlendPanel1.Controls.Add(Me.cmdCustomerOptions)
        Me.BlendPanel1.Controls.Add(Me.cmdNetworkSetup)
        Me.BlendPanel1.Controls.Add(Me.cmdStoreInformation)
        Me.BlendPanel1.Controls.Add(Me.cmdLabelSettings)
        Me.BlendPanel1.Controls.Add(Me.cmdReceiptOptions)
        Me.BlendPanel1.Controls.Add(Me.cmdFingerprint_Setup)
        Me.BlendPanel1.Controls.Add(Me.cmdTaxOptions)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(714, 537)
        Me.BlendPanel1.TabIndex = 4
        '
        'cmdAppearanceSet
        '
        Me.cmdAppearanceSet.BackColor = System.Drawing.Color.Transparent
        Me.cmdAppearanceSet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAppearanceSet.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAppearanceSet.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAppearanceSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAppearanceSet.Location = New System.Drawing.Point(16, 8)
        Me.cmdAppearanceSet.Name = "cmdAppearanceSet"
        Me.cmdAppearanceSet.NormalImage = CType(resources.GetObject("cmdAppearanceSet.NormalImage"), System.Drawing.Image)
        Me.cmdAppearanceSet.Size = New System.Drawing.Size(160, 152)
        Me.cmdAppearanceSet.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdAppearanceSet.TabIndex = 0
        Me.cmdAppearanceSet.Text = "Application Settings"
        Me.cmdAppearanceSet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdDBOptions
        '
        Me.cmdDBOptions.BackColor = System.Drawing.Color.Transparent
        Me.cmdDBOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDBOptions.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdDBOptions.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDBOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDBOptions.Location = New System.Drawing.Point(360, 8)
        Me.cmdDBOptions.Name = "cmdDBOptions"
        Me.cmdDBOptions.NormalImage = CType(resources.GetObject("cmdDBOptions.NormalImage"), System.Drawing.Image)
        Me.cmdDBOptions.Size = New System.Drawing.Size(144, 176)
        Me.cmdDBOptions.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdDBOptions.TabIndex = 0
        Me.cmdDBOptions.Text = "Database Options"
        Me.cmdDBOptions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdEMailSettings
        '
        Me.cmdEMailSettings.BackColor = System.Drawing.Color.Transparent
        Me.cmdEMailSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEMailSettings.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdEMailSettings.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEMailSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEMailSettings.Location = New System.Drawing.Point(368, 376)
        Me.cmdEMailSettings.Name = "cmdEMailSettings"
        Me.cmdEMailSettings.NormalImage = CType(resources.GetObject("cmdEMailSettings.NormalImage"), System.Drawing.Image)
        Me.cmdEMailSettings.Size = New System.Drawing.Size(192, 160)
        Me.cmdEMailSettings.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdEMailSettings.TabIndex = 0
        Me.cmdEMailSettings.Text = "e-Mail Settings"
        Me.cmdEMailSettings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdEMailSettings.Visible = False
        '
        'cmdSMSsettings
        '
        Me.cmdSMSsettings.BackColor = System.Drawing.Color.Transparent
        Me.cmdSMSsettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSMSsettings.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSMSsettings.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSMSsettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSMSsettings.Location = New System.Drawing.Point(536, 16)
        Me.cmdSMSsettings.Name = "cmdSMSsettings"
        Me.cmdSMSsettings.NormalImage = CType(resources.GetObject("cmdSMSsettings.NormalImage"), System.Drawing.Image)
        Me.cmdSMSsettings.Size = New System.Drawing.Size(168, 168)
        Me.cmdSMSsettings.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdSMSsettings.TabIndex = 0
        Me.cmdSMSsettings.Text = "SMS settings"
        Me.cmdSMSsettings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCustomerOptions
        '
        Me.cmdCustomerOptions.BackColor = System.Drawing.Color.Transparent
        Me.cmdCustomerOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCustomerOptions.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCustomerOptions.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomerOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCustomerOptions.Location = New System.Drawing.Point(352, 192)
        Me.cmdCustomerOptions.Name = "cmdCustomerOptions"
        Me.cmdCustomerOptions.NormalImage = CType(resources.GetObject("cmdCustomerOptions.NormalImage"), System.Drawing.Image)
        Me.cmdCustomerOptions.Size = New System.Drawing.Size(160, 184)
        Me.cmdCustomerOptions.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdCustomerOptions.TabIndex = 0
        Me.cmdCustomerOptions.Text = "Customer Options"
        Me.cmdCustomerOptions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdNetworkSetup
        '
        Me.cmdNetworkSetup.BackColor = System.Drawing.Color.Transparent
        Me.cmdNetworkSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNetworkSetup.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdNetworkSetup.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNetworkSetup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNetworkSetup.Location = New System.Drawing.Point(8, 360)
        Me.cmdNetworkSetup.Name = "cmdNetworkSetup"
        Me.cmdNetworkSetup.NormalImage = CType(resources.GetObject("cmdNetworkSetup.NormalImage"), System.Drawing.Image)
        Me.cmdNetworkSetup.Size = New System.Drawing.Size(152, 168)
        Me.cmdNetworkSetup.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdNetworkSetup.TabIndex = 0
        Me.cmdNetworkSetup.Text = "Network Setup"
        Me.cmdNetworkSetup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdStoreInformation
        '
        Me.cmdStoreInformation.BackColor = System.Drawing.Color.Transparent
        Me.cmdStoreInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStoreInformation.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdStoreInformation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStoreInformation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStoreInformation.Location = New System.Drawing.Point(184, 8)
        Me.cmdStoreInformation.Name = "cmdStoreInformation"
        Me.cmdStoreInformation.NormalImage = CType(resources.GetObject("cmdStoreInformation.NormalImage"), System.Drawing.Image)
        Me.cmdStoreInformation.Size = New System.Drawing.Size(152, 160)
        Me.cmdStoreInformation.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdStoreInformation.TabIndex = 0
        Me.cmdStoreInformation.Text = "Store Information"
        Me.cmdStoreInformation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdLabelSettings
        '
        Me.cmdLabelSettings.BackColor = System.Drawing.Color.Transparent
        Me.cmdLabelSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLabelSettings.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdLabelSettings.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLabelSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLabelSettings.Location = New System.Drawing.Point(16, 176)
        Me.cmdLabelSettings.Name = "cmdLabelSettings"
        Me.cmdLabelSettings.NormalImage = CType(resources.GetObject("cmdLabelSettings.NormalImage"), System.Drawing.Image)
        Me.cmdLabelSettings.Size = New System.Drawing.Size(144, 152)
        Me.cmdLabelSettings.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdLabelSettings.TabIndex = 0
        Me.cmdLabelSettings.Text = "Label Settings"
        Me.cmdLabelSettings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdReceiptOptions
        '
        Me.cmdReceiptOptions.BackColor = System.Drawing.Color.Transparent
        Me.cmdReceiptOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdReceiptOptions.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdReceiptOptions.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReceiptOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReceiptOptions.Location = New System.Drawing.Point(176, 184)
        Me.cmdReceiptOptions.Name = "cmdReceiptOptions"
        Me.cmdReceiptOptions.NormalImage = CType(resources.GetObject("cmdReceiptOptions.NormalImage"), System.Drawing.Image)
        Me.cmdReceiptOptions.Size = New System.Drawing.Size(144, 176)
        Me.cmdReceiptOptions.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdReceiptOptions.TabIndex = 0
        Me.cmdReceiptOptions.Text = "Receipt Settings"
        Me.cmdReceiptOptions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdFingerprint_Setup
        '
        Me.cmdFingerprint_Setup.BackColor = System.Drawing.Color.Transparent
        Me.cmdFingerprint_Setup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFingerprint_Setup.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFingerprint_Setup.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFingerprint_Setup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFingerprint_Setup.Location = New System.Drawing.Point(536, 184)
        Me.cmdFingerprint_Setup.Name = "cmdFingerprint_Setup"
        Me.cmdFingerprint_Setup.NormalImage = CType(resources.GetObject("cmdFingerprint_Setup.NormalImage"), System.Drawing.Image)
        Me.cmdFingerprint_Setup.Size = New System.Drawing.Size(168, 184)
        Me.cmdFingerprint_Setup.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdFingerprint_Setup.TabIndex = 0
        Me.cmdFingerprint_Setup.Text = "Fingerprint Setup"
        Me.cmdFingerprint_Setup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdTaxOptions
        '
        Me.cmdTaxOptions.BackColor = System.Drawing.Color.Transparent
        Me.cmdTaxOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTaxOptions.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdTaxOptions.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTaxOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTaxOptions.Location = New System.Drawing.Point(176, 376)
        Me.cmdTaxOptions.Name = "cmdTaxOptions"
        Me.cmdTaxOptions.NormalImage = CType(resources.GetObject("cmdTaxOptions.NormalImage"), System.Drawing.Image)
        Me.cmdTaxOptions.Size = New System.Drawing.Size(176, 160)
        Me.cmdTaxOptions.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdTaxOptions.TabIndex = 0
        Me.cmdTaxOptions.Text = "Tax Options"
        Me.cmdTaxOptions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(714, 576)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
