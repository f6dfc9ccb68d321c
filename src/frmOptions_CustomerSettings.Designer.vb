<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_CustomerSettings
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
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents grpSegmentColours As NETXP.Controls.XPGroupBox
    Friend WithEvents grpIdentificationSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents chbCheckCustBDays As NETXP.Controls.XPCheckBox
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents numIDChars As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbShowCommentOnRental As NETXP.Controls.XPCheckBox
    Friend WithEvents chbRestrictIDtoNChars As NETXP.Controls.XPCheckBox
    Friend WithEvents chbAutoActivateAccount As NETXP.Controls.XPCheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_CustomerSettings))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpIdentificationSettings = New NETXP.Controls.XPGroupBox
        Me.chbCheckCustBDays = New NETXP.Controls.XPCheckBox
        Me.grpSegmentColours = New NETXP.Controls.XPGroupBox
        Me.numIDChars = New System.Windows.Forms.NumericUpDown
        Me.chbAutoActivateAccount = New NETXP.Controls.XPCheckBox
        Me.chbRestrictIDtoNChars = New NETXP.Controls.XPCheckBox
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.chbShowCommentOnRental = New NETXP.Controls.XPCheckBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpIdentificationSettings.SuspendLayout()
        Me.grpSegmentColours.SuspendLayout()
        CType(Me.numIDChars, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(338, 39)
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
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(CType(VbPowerPack.BlendStyle.Horizontal, VbPowerPack.BlendStyle), System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpIdentificationSettings)
        Me.BlendPanel1.Controls.Add(Me.grpSegmentColours)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(338, 233)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpIdentificationSettings
        '
        Me.grpIdentificationSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpIdentificationSettings.Controls.Add(Me.chbCheckCustBDays)
        Me.grpIdentificationSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpIdentificationSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpIdentificationSettings.Name = "grpIdentificationSettings"
        Me.grpIdentificationSettings.Size = New System.Drawing.Size(320, 56)
        Me.grpIdentificationSettings.TabIndex = 2
        Me.grpIdentificationSettings.TabStop = False
        Me.grpIdentificationSettings.Text = "Application Startup"
        '
        'chbCheckCustBDays
        '
        Me.chbCheckCustBDays.BackColor = System.Drawing.Color.Transparent
        Me.chbCheckCustBDays.Checked = True
        Me.chbCheckCustBDays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbCheckCustBDays.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCheckCustBDays.Location = New System.Drawing.Point(8, 24)
        Me.chbCheckCustBDays.Name = "chbCheckCustBDays"
        Me.chbCheckCustBDays.Size = New System.Drawing.Size(208, 24)
        Me.chbCheckCustBDays.TabIndex = 8
        Me.chbCheckCustBDays.Text = "Check customers birthdays on logon"
        '
        'grpSegmentColours
        '
        Me.grpSegmentColours.BackColor = System.Drawing.SystemColors.Control
        Me.grpSegmentColours.Controls.Add(Me.numIDChars)
        Me.grpSegmentColours.Controls.Add(Me.chbAutoActivateAccount)
        Me.grpSegmentColours.Controls.Add(Me.chbRestrictIDtoNChars)
        Me.grpSegmentColours.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSegmentColours.Location = New System.Drawing.Point(8, 72)
        Me.grpSegmentColours.Name = "grpSegmentColours"
        Me.grpSegmentColours.Size = New System.Drawing.Size(320, 88)
        Me.grpSegmentColours.TabIndex = 2
        Me.grpSegmentColours.TabStop = False
        Me.grpSegmentColours.Text = "Adding New Customers"
        '
        'numIDChars
        '
        Me.numIDChars.Location = New System.Drawing.Point(224, 56)
        Me.numIDChars.Name = "numIDChars"
        Me.numIDChars.Size = New System.Drawing.Size(48, 20)
        Me.numIDChars.TabIndex = 9
        Me.numIDChars.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'chbAutoActivateAccount
        '
        Me.chbAutoActivateAccount.BackColor = System.Drawing.Color.Transparent
        Me.chbAutoActivateAccount.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbAutoActivateAccount.Location = New System.Drawing.Point(8, 24)
        Me.chbAutoActivateAccount.Name = "chbAutoActivateAccount"
        Me.chbAutoActivateAccount.Size = New System.Drawing.Size(208, 24)
        Me.chbAutoActivateAccount.TabIndex = 8
        Me.chbAutoActivateAccount.Text = "Automatically active the account"
        '
        'chbRestrictIDtoNChars
        '
        Me.chbRestrictIDtoNChars.BackColor = System.Drawing.Color.Transparent
        Me.chbRestrictIDtoNChars.Checked = True
        Me.chbRestrictIDtoNChars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbRestrictIDtoNChars.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbRestrictIDtoNChars.Location = New System.Drawing.Point(8, 56)
        Me.chbRestrictIDtoNChars.Name = "chbRestrictIDtoNChars"
        Me.chbRestrictIDtoNChars.Size = New System.Drawing.Size(208, 24)
        Me.chbRestrictIDtoNChars.TabIndex = 8
        Me.chbRestrictIDtoNChars.Text = "Restrict ID number to N characters"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.chbShowCommentOnRental)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 168)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(320, 56)
        Me.XpGroupBox1.TabIndex = 2
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Renting Items"
        '
        'chbShowCommentOnRental
        '
        Me.chbShowCommentOnRental.BackColor = System.Drawing.Color.Transparent
        Me.chbShowCommentOnRental.Checked = True
        Me.chbShowCommentOnRental.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowCommentOnRental.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbShowCommentOnRental.Location = New System.Drawing.Point(8, 24)
        Me.chbShowCommentOnRental.Name = "chbShowCommentOnRental"
        Me.chbShowCommentOnRental.Size = New System.Drawing.Size(304, 24)
        Me.chbShowCommentOnRental.TabIndex = 8
        Me.chbShowCommentOnRental.Text = "Show comment information before rental transaction"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Microsoft Access|*.mdb"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky"
        '
        'FolderBrowse
        '
        Me.FolderBrowse.Description = "Browse for the backup folder"
        Me.FolderBrowse.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_CustomerSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(338, 272)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_CustOptions.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_CustomerSettings"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Options"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpIdentificationSettings.ResumeLayout(False)
        Me.grpSegmentColours.ResumeLayout(False)
        CType(Me.numIDChars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
