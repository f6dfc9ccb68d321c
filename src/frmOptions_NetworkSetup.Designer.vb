<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_NetworkSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxVJFolder As System.Windows.Forms.TextBox
    Friend WithEvents cmdSelectFolder As VbPowerPack.ImageButton
    Friend WithEvents Folderbrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdApplySettings As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents chbChangeDBDir As NETXP.Controls.XPCheckBox
    Friend WithEvents chbChangeDefBackupDir As NETXP.Controls.XPCheckBox
    Friend WithEvents grpSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_NetworkSetup))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdApplySettings = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpSettings = New NETXP.Controls.XPGroupBox
        Me.chbChangeDBDir = New NETXP.Controls.XPCheckBox
        Me.cmdSelectFolder = New VbPowerPack.ImageButton
        Me.tbxVJFolder = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chbChangeDefBackupDir = New NETXP.Controls.XPCheckBox
        Me.Folderbrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdApplySettings})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(474, 39)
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
        'cmdApplySettings
        '
        Me.cmdApplySettings.Image = CType(resources.GetObject("cmdApplySettings.Image"), System.Drawing.Image)
        Me.cmdApplySettings.PadHorizontal = 10
        Me.cmdApplySettings.ShowText = True
        Me.cmdApplySettings.Text = "Apply Settings"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpSettings)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(474, 241)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpSettings
        '
        Me.grpSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpSettings.Controls.Add(Me.chbChangeDBDir)
        Me.grpSettings.Controls.Add(Me.cmdSelectFolder)
        Me.grpSettings.Controls.Add(Me.tbxVJFolder)
        Me.grpSettings.Controls.Add(Me.Label1)
        Me.grpSettings.Controls.Add(Me.Label2)
        Me.grpSettings.Controls.Add(Me.chbChangeDefBackupDir)
        Me.grpSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Size = New System.Drawing.Size(456, 224)
        Me.grpSettings.TabIndex = 0
        Me.grpSettings.TabStop = False
        Me.grpSettings.Text = "Settings"
        '
        'chbChangeDBDir
        '
        Me.chbChangeDBDir.BackColor = System.Drawing.Color.Transparent
        Me.chbChangeDBDir.Checked = True
        Me.chbChangeDBDir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbChangeDBDir.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbChangeDBDir.Location = New System.Drawing.Point(16, 160)
        Me.chbChangeDBDir.Name = "chbChangeDBDir"
        Me.chbChangeDBDir.Size = New System.Drawing.Size(200, 24)
        Me.chbChangeDBDir.TabIndex = 11
        Me.chbChangeDBDir.Text = "Change Database Directory"
        '
        'cmdSelectFolder
        '
        Me.cmdSelectFolder.BackColor = System.Drawing.Color.Transparent
        Me.cmdSelectFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSelectFolder.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSelectFolder.DisabledImage = CType(resources.GetObject("cmdSelectFolder.DisabledImage"), System.Drawing.Image)
        Me.cmdSelectFolder.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectFolder.ForeColor = System.Drawing.Color.Black
        Me.cmdSelectFolder.HoverImage = CType(resources.GetObject("cmdSelectFolder.HoverImage"), System.Drawing.Image)
        Me.cmdSelectFolder.Location = New System.Drawing.Point(400, 128)
        Me.cmdSelectFolder.Name = "cmdSelectFolder"
        Me.cmdSelectFolder.NormalImage = CType(resources.GetObject("cmdSelectFolder.NormalImage"), System.Drawing.Image)
        Me.cmdSelectFolder.PressedImage = CType(resources.GetObject("cmdSelectFolder.PressedImage"), System.Drawing.Image)
        Me.cmdSelectFolder.Size = New System.Drawing.Size(48, 24)
        Me.cmdSelectFolder.SizeMode = VbPowerPack.ImageButtonSizeMode.CenterImage
        Me.cmdSelectFolder.TabIndex = 9
        Me.cmdSelectFolder.Text = "..."
        Me.cmdSelectFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxVJFolder
        '
        Me.tbxVJFolder.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxVJFolder.Location = New System.Drawing.Point(16, 104)
        Me.tbxVJFolder.Multiline = True
        Me.tbxVJFolder.Name = "tbxVJFolder"
        Me.tbxVJFolder.Size = New System.Drawing.Size(376, 48)
        Me.tbxVJFolder.TabIndex = 1
        Me.tbxVJFolder.Text = "C:\Program Files\Video Junky"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Make sure you have shared the location where the Video Junky folder resides. See help for more information."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Select or Enter the path of the ""Video Junky"" Folder"
        '
        'chbChangeDefBackupDir
        '
        Me.chbChangeDefBackupDir.BackColor = System.Drawing.Color.Transparent
        Me.chbChangeDefBackupDir.Checked = True
        Me.chbChangeDefBackupDir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbChangeDefBackupDir.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbChangeDefBackupDir.Location = New System.Drawing.Point(16, 192)
        Me.chbChangeDefBackupDir.Name = "chbChangeDefBackupDir"
        Me.chbChangeDefBackupDir.Size = New System.Drawing.Size(224, 24)
        Me.chbChangeDefBackupDir.TabIndex = 11
        Me.chbChangeDefBackupDir.Text = "Change Default Backup Directory"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_NetworkSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(474, 280)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_NetworkSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_NetworkSetup"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network Setup"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpSettings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
