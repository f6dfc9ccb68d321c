<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_Appearance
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbBlendDir As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents colourEnd As NETXP.Controls.ColorButton
    Friend WithEvents colourStart As NETXP.Controls.ColorButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents colourFontColour As NETXP.Controls.ColorButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents colourToolBarColour As NETXP.Controls.ColorButton
    Friend WithEvents chbCustToolbar As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEnableCustomize As NETXP.Controls.XPCheckBox
    Protected Friend WithEvents grpColourScheme As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdRestoreSettings As VbPowerPack.ImageButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabAppearance As System.Windows.Forms.TabPage
    Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents BlendPanel3 As VbPowerPack.BlendPanel
    Friend WithEvents grpStartupSound As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxStartupSound As System.Windows.Forms.TextBox
    Friend WithEvents chbPlayStartSound As NETXP.Controls.XPCheckBox
    Friend WithEvents OpenMusicFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdOpenMusicFile As VbPowerPack.ImageButton
    Friend WithEvents cmdPlaySound As VbPowerPack.ImageButton
    Friend WithEvents tabSearchEngines As System.Windows.Forms.TabPage
    Friend WithEvents BlendPanel4 As VbPowerPack.BlendPanel
    Friend WithEvents grpCustSearch As NETXP.Controls.XPGroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchBy As System.Windows.Forms.ComboBox
    Friend WithEvents cmdViewSettings As VbPowerPack.ImageButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_Appearance))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.grpStartupSound = New NETXP.Controls.XPGroupBox
        Me.cmdOpenMusicFile = New VbPowerPack.ImageButton
        Me.tbxStartupSound = New System.Windows.Forms.TextBox
        Me.cmdPlaySound = New VbPowerPack.ImageButton
        Me.chbPlayStartSound = New NETXP.Controls.XPCheckBox
        Me.tabAppearance = New System.Windows.Forms.TabPage
        Me.BlendPanel3 = New VbPowerPack.BlendPanel
        Me.grpColourScheme = New NETXP.Controls.XPGroupBox
        Me.chbCustToolbar = New NETXP.Controls.XPCheckBox
        Me.colourEnd = New NETXP.Controls.ColorButton
        Me.cmbBlendDir = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.colourStart = New NETXP.Controls.ColorButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.colourFontColour = New NETXP.Controls.ColorButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.colourToolBarColour = New NETXP.Controls.ColorButton
        Me.chbEnableCustomize = New NETXP.Controls.XPCheckBox
        Me.cmdViewSettings = New VbPowerPack.ImageButton
        Me.cmdRestoreSettings = New VbPowerPack.ImageButton
        Me.tabSearchEngines = New System.Windows.Forms.TabPage
        Me.BlendPanel4 = New VbPowerPack.BlendPanel
        Me.grpCustSearch = New NETXP.Controls.XPGroupBox
        Me.cmbSearchBy = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbSearchType = New System.Windows.Forms.ComboBox
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.OpenMusicFile = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.grpStartupSound.SuspendLayout()
        Me.tabAppearance.SuspendLayout()
        Me.BlendPanel3.SuspendLayout()
        Me.grpColourScheme.SuspendLayout()
        Me.tabSearchEngines.SuspendLayout()
        Me.BlendPanel4.SuspendLayout()
        Me.grpCustSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ForeColor = System.Drawing.Color.Black
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(434, 39)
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
        Me.cmdSave.Text = "Save Settings"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.TabControl1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(434, 353)
        Me.BlendPanel1.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabGeneral)
        Me.TabControl1.Controls.Add(Me.tabAppearance)
        Me.TabControl1.Controls.Add(Me.tabSearchEngines)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(416, 336)
        Me.TabControl1.TabIndex = 7
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.BlendPanel2)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 25)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(408, 307)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.grpStartupSound)
        Me.BlendPanel2.Controls.Add(Me.chbPlayStartSound)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(408, 307)
        Me.BlendPanel2.TabIndex = 0
        '
        'grpStartupSound
        '
        Me.grpStartupSound.BackColor = System.Drawing.SystemColors.Control
        Me.grpStartupSound.Controls.Add(Me.cmdOpenMusicFile)
        Me.grpStartupSound.Controls.Add(Me.tbxStartupSound)
        Me.grpStartupSound.Controls.Add(Me.cmdPlaySound)
        Me.grpStartupSound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpStartupSound.Location = New System.Drawing.Point(8, 40)
        Me.grpStartupSound.Name = "grpStartupSound"
        Me.grpStartupSound.Size = New System.Drawing.Size(392, 184)
        Me.grpStartupSound.TabIndex = 8
        Me.grpStartupSound.TabStop = False
        Me.grpStartupSound.Text = "Startup Sound"
        '
        'cmdOpenMusicFile
        '
        Me.cmdOpenMusicFile.BackColor = System.Drawing.Color.Transparent
        Me.cmdOpenMusicFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOpenMusicFile.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOpenMusicFile.DisabledImage = CType(resources.GetObject("cmdOpenMusicFile.DisabledImage"), System.Drawing.Image)
        Me.cmdOpenMusicFile.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpenMusicFile.ForeColor = System.Drawing.Color.Black
        Me.cmdOpenMusicFile.HoverImage = CType(resources.GetObject("cmdOpenMusicFile.HoverImage"), System.Drawing.Image)
        Me.cmdOpenMusicFile.Location = New System.Drawing.Point(8, 144)
        Me.cmdOpenMusicFile.Name = "cmdOpenMusicFile"
        Me.cmdOpenMusicFile.NormalImage = CType(resources.GetObject("cmdOpenMusicFile.NormalImage"), System.Drawing.Image)
        Me.cmdOpenMusicFile.PressedImage = CType(resources.GetObject("cmdOpenMusicFile.PressedImage"), System.Drawing.Image)
        Me.cmdOpenMusicFile.Size = New System.Drawing.Size(104, 32)
        Me.cmdOpenMusicFile.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdOpenMusicFile.TabIndex = 8
        Me.cmdOpenMusicFile.Text = "Change Sound"
        Me.cmdOpenMusicFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxStartupSound
        '
        Me.tbxStartupSound.Location = New System.Drawing.Point(8, 24)
        Me.tbxStartupSound.Multiline = True
        Me.tbxStartupSound.Name = "tbxStartupSound"
        Me.tbxStartupSound.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxStartupSound.Size = New System.Drawing.Size(376, 112)
        Me.tbxStartupSound.TabIndex = 0
        Me.tbxStartupSound.Text = ""
        '
        'cmdPlaySound
        '
        Me.cmdPlaySound.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlaySound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPlaySound.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdPlaySound.DisabledImage = CType(resources.GetObject("cmdPlaySound.DisabledImage"), System.Drawing.Image)
        Me.cmdPlaySound.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlaySound.ForeColor = System.Drawing.Color.Black
        Me.cmdPlaySound.HoverImage = CType(resources.GetObject("cmdPlaySound.HoverImage"), System.Drawing.Image)
        Me.cmdPlaySound.Location = New System.Drawing.Point(120, 144)
        Me.cmdPlaySound.Name = "cmdPlaySound"
        Me.cmdPlaySound.NormalImage = CType(resources.GetObject("cmdPlaySound.NormalImage"), System.Drawing.Image)
        Me.cmdPlaySound.PressedImage = CType(resources.GetObject("cmdPlaySound.PressedImage"), System.Drawing.Image)
        Me.cmdPlaySound.Size = New System.Drawing.Size(72, 32)
        Me.cmdPlaySound.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdPlaySound.TabIndex = 8
        Me.cmdPlaySound.Text = "Play"
        Me.cmdPlaySound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chbPlayStartSound
        '
        Me.chbPlayStartSound.BackColor = System.Drawing.Color.Transparent
        Me.chbPlayStartSound.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPlayStartSound.Location = New System.Drawing.Point(8, 8)
        Me.chbPlayStartSound.Name = "chbPlayStartSound"
        Me.chbPlayStartSound.Size = New System.Drawing.Size(240, 24)
        Me.chbPlayStartSound.TabIndex = 7
        Me.chbPlayStartSound.Text = "Play Sound On Startup"
        '
        'tabAppearance
        '
        Me.tabAppearance.Controls.Add(Me.BlendPanel3)
        Me.tabAppearance.Location = New System.Drawing.Point(4, 25)
        Me.tabAppearance.Name = "tabAppearance"
        Me.tabAppearance.Size = New System.Drawing.Size(408, 307)
        Me.tabAppearance.TabIndex = 1
        Me.tabAppearance.Text = "Appearance"
        '
        'BlendPanel3
        '
        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel3.Controls.Add(Me.grpColourScheme)
        Me.BlendPanel3.Controls.Add(Me.chbEnableCustomize)
        Me.BlendPanel3.Controls.Add(Me.cmdViewSettings)
        Me.BlendPanel3.Controls.Add(Me.cmdRestoreSettings)
        Me.BlendPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel3.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel3.Name = "BlendPanel3"
        Me.BlendPanel3.Size = New System.Drawing.Size(408, 307)
        Me.BlendPanel3.TabIndex = 1
        '
        'grpColourScheme
        '
        Me.grpColourScheme.BackColor = System.Drawing.SystemColors.Control
        Me.grpColourScheme.Controls.Add(Me.chbCustToolbar)
        Me.grpColourScheme.Controls.Add(Me.colourEnd)
        Me.grpColourScheme.Controls.Add(Me.cmbBlendDir)
        Me.grpColourScheme.Controls.Add(Me.Label1)
        Me.grpColourScheme.Controls.Add(Me.Label2)
        Me.grpColourScheme.Controls.Add(Me.Label3)
        Me.grpColourScheme.Controls.Add(Me.colourStart)
        Me.grpColourScheme.Controls.Add(Me.Label4)
        Me.grpColourScheme.Controls.Add(Me.colourFontColour)
        Me.grpColourScheme.Controls.Add(Me.Label8)
        Me.grpColourScheme.Controls.Add(Me.colourToolBarColour)
        Me.grpColourScheme.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpColourScheme.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpColourScheme.Location = New System.Drawing.Point(8, 40)
        Me.grpColourScheme.Name = "grpColourScheme"
        Me.grpColourScheme.Size = New System.Drawing.Size(392, 200)
        Me.grpColourScheme.TabIndex = 0
        Me.grpColourScheme.TabStop = False
        Me.grpColourScheme.Text = "Colour Scheme"
        '
        'chbCustToolbar
        '
        Me.chbCustToolbar.BackColor = System.Drawing.Color.Transparent
        Me.chbCustToolbar.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbCustToolbar.Location = New System.Drawing.Point(104, 120)
        Me.chbCustToolbar.Name = "chbCustToolbar"
        Me.chbCustToolbar.Size = New System.Drawing.Size(128, 24)
        Me.chbCustToolbar.TabIndex = 6
        Me.chbCustToolbar.Text = "Customize toolbar"
        '
        'colourEnd
        '
        Me.colourEnd.CenterColor = System.Drawing.Color.Empty
        Me.colourEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colourEnd.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colourEnd.Location = New System.Drawing.Point(272, 56)
        Me.colourEnd.Name = "colourEnd"
        Me.colourEnd.Size = New System.Drawing.Size(88, 23)
        Me.colourEnd.TabIndex = 4
        '
        'cmbBlendDir
        '
        Me.cmbBlendDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBlendDir.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBlendDir.Items.AddRange(New Object() {"Horizontal", "Vertical", "ForwardDiagonal", "BackwardDiagonal"})
        Me.cmbBlendDir.Location = New System.Drawing.Point(104, 24)
        Me.cmbBlendDir.Name = "cmbBlendDir"
        Me.cmbBlendDir.Size = New System.Drawing.Size(256, 24)
        Me.cmbBlendDir.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Blend Direction"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(200, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "End Colour"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Start Colour"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colourStart
        '
        Me.colourStart.CenterColor = System.Drawing.Color.Empty
        Me.colourStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colourStart.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colourStart.Location = New System.Drawing.Point(104, 56)
        Me.colourStart.Name = "colourStart"
        Me.colourStart.Size = New System.Drawing.Size(88, 23)
        Me.colourStart.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Font Colour"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colourFontColour
        '
        Me.colourFontColour.CenterColor = System.Drawing.Color.Empty
        Me.colourFontColour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colourFontColour.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colourFontColour.Location = New System.Drawing.Point(104, 88)
        Me.colourFontColour.Name = "colourFontColour"
        Me.colourFontColour.Size = New System.Drawing.Size(88, 23)
        Me.colourFontColour.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Toolbar Colour"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colourToolBarColour
        '
        Me.colourToolBarColour.CenterColor = System.Drawing.Color.Empty
        Me.colourToolBarColour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colourToolBarColour.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colourToolBarColour.Location = New System.Drawing.Point(104, 152)
        Me.colourToolBarColour.Name = "colourToolBarColour"
        Me.colourToolBarColour.Size = New System.Drawing.Size(88, 23)
        Me.colourToolBarColour.TabIndex = 4
        '
        'chbEnableCustomize
        '
        Me.chbEnableCustomize.BackColor = System.Drawing.Color.Transparent
        Me.chbEnableCustomize.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbEnableCustomize.Location = New System.Drawing.Point(8, 8)
        Me.chbEnableCustomize.Name = "chbEnableCustomize"
        Me.chbEnableCustomize.Size = New System.Drawing.Size(240, 24)
        Me.chbEnableCustomize.TabIndex = 6
        Me.chbEnableCustomize.Text = "Enable Appearance Customization"
        '
        'cmdViewSettings
        '
        Me.cmdViewSettings.BackColor = System.Drawing.Color.Transparent
        Me.cmdViewSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViewSettings.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdViewSettings.DisabledImage = CType(resources.GetObject("cmdViewSettings.DisabledImage"), System.Drawing.Image)
        Me.cmdViewSettings.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewSettings.ForeColor = System.Drawing.Color.Black
        Me.cmdViewSettings.HoverImage = CType(resources.GetObject("cmdViewSettings.HoverImage"), System.Drawing.Image)
        Me.cmdViewSettings.Location = New System.Drawing.Point(184, 248)
        Me.cmdViewSettings.Name = "cmdViewSettings"
        Me.cmdViewSettings.NormalImage = CType(resources.GetObject("cmdViewSettings.NormalImage"), System.Drawing.Image)
        Me.cmdViewSettings.PressedImage = CType(resources.GetObject("cmdViewSettings.PressedImage"), System.Drawing.Image)
        Me.cmdViewSettings.Size = New System.Drawing.Size(104, 32)
        Me.cmdViewSettings.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdViewSettings.TabIndex = 9
        Me.cmdViewSettings.Text = "View Settings"
        Me.cmdViewSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRestoreSettings
        '
        Me.cmdRestoreSettings.BackColor = System.Drawing.Color.Transparent
        Me.cmdRestoreSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRestoreSettings.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRestoreSettings.DisabledImage = CType(resources.GetObject("cmdRestoreSettings.DisabledImage"), System.Drawing.Image)
        Me.cmdRestoreSettings.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRestoreSettings.ForeColor = System.Drawing.Color.Black
        Me.cmdRestoreSettings.HoverImage = CType(resources.GetObject("cmdRestoreSettings.HoverImage"), System.Drawing.Image)
        Me.cmdRestoreSettings.Location = New System.Drawing.Point(296, 248)
        Me.cmdRestoreSettings.Name = "cmdRestoreSettings"
        Me.cmdRestoreSettings.NormalImage = CType(resources.GetObject("cmdRestoreSettings.NormalImage"), System.Drawing.Image)
        Me.cmdRestoreSettings.PressedImage = CType(resources.GetObject("cmdRestoreSettings.PressedImage"), System.Drawing.Image)
        Me.cmdRestoreSettings.Size = New System.Drawing.Size(104, 32)
        Me.cmdRestoreSettings.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdRestoreSettings.TabIndex = 7
        Me.cmdRestoreSettings.Text = "Restore Defaults"
        Me.cmdRestoreSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabSearchEngines
        '
        Me.tabSearchEngines.Controls.Add(Me.BlendPanel4)
        Me.tabSearchEngines.Location = New System.Drawing.Point(4, 25)
        Me.tabSearchEngines.Name = "tabSearchEngines"
        Me.tabSearchEngines.Size = New System.Drawing.Size(408, 307)
        Me.tabSearchEngines.TabIndex = 2
        Me.tabSearchEngines.Text = "Search Engines"
        '
        'BlendPanel4
        '
        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel4.Controls.Add(Me.grpCustSearch)
        Me.BlendPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel4.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel4.Name = "BlendPanel4"
        Me.BlendPanel4.Size = New System.Drawing.Size(408, 307)
        Me.BlendPanel4.TabIndex = 0
        '
        'grpCustSearch
        '
        Me.grpCustSearch.BackColor = System.Drawing.SystemColors.Control
        Me.grpCustSearch.Controls.Add(Me.cmbSearchBy)
        Me.grpCustSearch.Controls.Add(Me.Label5)
        Me.grpCustSearch.Controls.Add(Me.Label6)
        Me.grpCustSearch.Controls.Add(Me.cmbSearchType)
        Me.grpCustSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCustSearch.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustSearch.Location = New System.Drawing.Point(8, 8)
        Me.grpCustSearch.Name = "grpCustSearch"
        Me.grpCustSearch.Size = New System.Drawing.Size(264, 88)
        Me.grpCustSearch.TabIndex = 0
        Me.grpCustSearch.TabStop = False
        Me.grpCustSearch.Text = "Customer Search Engine"
        '
        'cmbSearchBy
        '
        Me.cmbSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchBy.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSearchBy.Items.AddRange(New Object() {"Surname", "First Name", "ID Number", "Address", "Customer Number"})
        Me.cmbSearchBy.Location = New System.Drawing.Point(112, 24)
        Me.cmbSearchBy.Name = "cmbSearchBy"
        Me.cmbSearchBy.Size = New System.Drawing.Size(144, 24)
        Me.cmbSearchBy.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Default Search By"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Default Search By"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSearchType
        '
        Me.cmbSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSearchType.Items.AddRange(New Object() {"Begins With", "Contains", "Equals", "Ends With"})
        Me.cmbSearchType.Location = New System.Drawing.Point(112, 56)
        Me.cmbSearchType.Name = "cmbSearchType"
        Me.cmbSearchType.Size = New System.Drawing.Size(144, 24)
        Me.cmbSearchType.TabIndex = 1
        '
        'OpenMusicFile
        '
        Me.OpenMusicFile.Filter = "Music Files|*.wma;*.mp3;*.aac;*.wav"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_Appearance
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(434, 392)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_AppSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_Appearance"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General Settings"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.grpStartupSound.ResumeLayout(False)
        Me.tabAppearance.ResumeLayout(False)
        Me.BlendPanel3.ResumeLayout(False)
        Me.grpColourScheme.ResumeLayout(False)
        Me.tabSearchEngines.ResumeLayout(False)
        Me.BlendPanel4.ResumeLayout(False)
        Me.grpCustSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
