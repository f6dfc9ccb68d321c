<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_FingerprintSetup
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chbUseFPIdentification As NETXP.Controls.XPCheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chbShowMinutiaeMatched As System.Windows.Forms.CheckBox
    Friend WithEvents chbShowDirectionsMatched As NETXP.Controls.XPCheckBox
    Friend WithEvents chbShowSegments As NETXP.Controls.XPCheckBox
    Friend WithEvents chbShowSegmentsMatched As NETXP.Controls.XPCheckBox
    Friend WithEvents chbShowMinutiae As NETXP.Controls.XPCheckBox
    Friend WithEvents chbShowDirections As NETXP.Controls.XPCheckBox
    Friend WithEvents grpMinutiaeColour As NETXP.Controls.XPGroupBox
    Friend WithEvents grpSegmentColours As NETXP.Controls.XPGroupBox
    Friend WithEvents grpMinutiaeDirColour As NETXP.Controls.XPGroupBox
    Friend WithEvents grpIdentificationSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents colSegmentsColour As NETXP.Controls.ColorButton
    Friend WithEvents colSegmentsMatchColour As NETXP.Controls.ColorButton
    Friend WithEvents colMinutiaeColor As NETXP.Controls.ColorButton
    Friend WithEvents colMinutiaeMatchColor As NETXP.Controls.ColorButton
    Friend WithEvents colDirectionsColor As NETXP.Controls.ColorButton
    Friend WithEvents colDirectionsMatchColor As NETXP.Controls.ColorButton
    Friend WithEvents tbxthreshhold As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxRotMaxId As System.Windows.Forms.NumericUpDown
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_FingerprintSetup))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.chbUseFPIdentification = New NETXP.Controls.XPCheckBox
        Me.grpIdentificationSettings = New NETXP.Controls.XPGroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxthreshhold = New System.Windows.Forms.NumericUpDown
        Me.tbxRotMaxId = New System.Windows.Forms.NumericUpDown
        Me.grpMinutiaeColour = New NETXP.Controls.XPGroupBox
        Me.chbShowMinutiaeMatched = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.chbShowMinutiae = New NETXP.Controls.XPCheckBox
        Me.colMinutiaeMatchColor = New NETXP.Controls.ColorButton
        Me.colMinutiaeColor = New NETXP.Controls.ColorButton
        Me.grpSegmentColours = New NETXP.Controls.XPGroupBox
        Me.colSegmentsColour = New NETXP.Controls.ColorButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.chbShowSegments = New NETXP.Controls.XPCheckBox
        Me.chbShowSegmentsMatched = New NETXP.Controls.XPCheckBox
        Me.colSegmentsMatchColour = New NETXP.Controls.ColorButton
        Me.grpMinutiaeDirColour = New NETXP.Controls.XPGroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.chbShowDirections = New NETXP.Controls.XPCheckBox
        Me.chbShowDirectionsMatched = New NETXP.Controls.XPCheckBox
        Me.colDirectionsColor = New NETXP.Controls.ColorButton
        Me.colDirectionsMatchColor = New NETXP.Controls.ColorButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpIdentificationSettings.SuspendLayout()
        CType(Me.tbxthreshhold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbxRotMaxId, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMinutiaeColour.SuspendLayout()
        Me.grpSegmentColours.SuspendLayout()
        Me.grpMinutiaeDirColour.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(440, 39)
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
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.chbUseFPIdentification)
        Me.BlendPanel1.Controls.Add(Me.grpIdentificationSettings)
        Me.BlendPanel1.Controls.Add(Me.grpMinutiaeColour)
        Me.BlendPanel1.Controls.Add(Me.grpSegmentColours)
        Me.BlendPanel1.Controls.Add(Me.grpMinutiaeDirColour)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(440, 231)
        Me.BlendPanel1.TabIndex = 3
        '
        'chbUseFPIdentification
        '
        Me.chbUseFPIdentification.BackColor = System.Drawing.Color.Transparent
        Me.chbUseFPIdentification.Location = New System.Drawing.Point(8, 8)
        Me.chbUseFPIdentification.Name = "chbUseFPIdentification"
        Me.chbUseFPIdentification.Size = New System.Drawing.Size(192, 24)
        Me.chbUseFPIdentification.TabIndex = 3
        Me.chbUseFPIdentification.Text = "Use Fingerprint Identification"
        '
        'grpIdentificationSettings
        '
        Me.grpIdentificationSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpIdentificationSettings.Controls.Add(Me.Label1)
        Me.grpIdentificationSettings.Controls.Add(Me.Label2)
        Me.grpIdentificationSettings.Controls.Add(Me.tbxthreshhold)
        Me.grpIdentificationSettings.Controls.Add(Me.tbxRotMaxId)
        Me.grpIdentificationSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpIdentificationSettings.Location = New System.Drawing.Point(8, 40)
        Me.grpIdentificationSettings.Name = "grpIdentificationSettings"
        Me.grpIdentificationSettings.Size = New System.Drawing.Size(208, 88)
        Me.grpIdentificationSettings.TabIndex = 2
        Me.grpIdentificationSettings.TabStop = False
        Me.grpIdentificationSettings.Text = "Identification Settings"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Threshhold"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Rotation tolerance"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxthreshhold
        '
        Me.tbxthreshhold.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxthreshhold.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tbxthreshhold.Location = New System.Drawing.Point(128, 24)
        Me.tbxthreshhold.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.tbxthreshhold.Name = "tbxthreshhold"
        Me.tbxthreshhold.Size = New System.Drawing.Size(64, 23)
        Me.tbxthreshhold.TabIndex = 4
        Me.tbxthreshhold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxthreshhold.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'tbxRotMaxId
        '
        Me.tbxRotMaxId.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRotMaxId.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tbxRotMaxId.Location = New System.Drawing.Point(128, 56)
        Me.tbxRotMaxId.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.tbxRotMaxId.Name = "tbxRotMaxId"
        Me.tbxRotMaxId.Size = New System.Drawing.Size(64, 23)
        Me.tbxRotMaxId.TabIndex = 4
        Me.tbxRotMaxId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxRotMaxId.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'grpMinutiaeColour
        '
        Me.grpMinutiaeColour.BackColor = System.Drawing.SystemColors.Control
        Me.grpMinutiaeColour.Controls.Add(Me.chbShowMinutiaeMatched)
        Me.grpMinutiaeColour.Controls.Add(Me.Label6)
        Me.grpMinutiaeColour.Controls.Add(Me.Label5)
        Me.grpMinutiaeColour.Controls.Add(Me.chbShowMinutiae)
        Me.grpMinutiaeColour.Controls.Add(Me.colMinutiaeMatchColor)
        Me.grpMinutiaeColour.Controls.Add(Me.colMinutiaeColor)
        Me.grpMinutiaeColour.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpMinutiaeColour.Location = New System.Drawing.Point(224, 40)
        Me.grpMinutiaeColour.Name = "grpMinutiaeColour"
        Me.grpMinutiaeColour.Size = New System.Drawing.Size(208, 88)
        Me.grpMinutiaeColour.TabIndex = 2
        Me.grpMinutiaeColour.TabStop = False
        Me.grpMinutiaeColour.Text = "Minutiae Colors"
        '
        'chbShowMinutiaeMatched
        '
        Me.chbShowMinutiaeMatched.Checked = True
        Me.chbShowMinutiaeMatched.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowMinutiaeMatched.Location = New System.Drawing.Point(144, 56)
        Me.chbShowMinutiaeMatched.Name = "chbShowMinutiaeMatched"
        Me.chbShowMinutiaeMatched.Size = New System.Drawing.Size(56, 16)
        Me.chbShowMinutiaeMatched.TabIndex = 11
        Me.chbShowMinutiaeMatched.Text = "Show"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Match"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Regular"
        '
        'chbShowMinutiae
        '
        Me.chbShowMinutiae.BackColor = System.Drawing.Color.Transparent
        Me.chbShowMinutiae.Checked = True
        Me.chbShowMinutiae.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowMinutiae.Location = New System.Drawing.Point(144, 24)
        Me.chbShowMinutiae.Name = "chbShowMinutiae"
        Me.chbShowMinutiae.Size = New System.Drawing.Size(56, 24)
        Me.chbShowMinutiae.TabIndex = 3
        Me.chbShowMinutiae.Text = "Show"
        '
        'colMinutiaeMatchColor
        '
        Me.colMinutiaeMatchColor.CenterColor = System.Drawing.Color.Magenta
        Me.colMinutiaeMatchColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colMinutiaeMatchColor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colMinutiaeMatchColor.Location = New System.Drawing.Point(64, 56)
        Me.colMinutiaeMatchColor.Name = "colMinutiaeMatchColor"
        Me.colMinutiaeMatchColor.Size = New System.Drawing.Size(72, 23)
        Me.colMinutiaeMatchColor.TabIndex = 10
        '
        'colMinutiaeColor
        '
        Me.colMinutiaeColor.CenterColor = System.Drawing.Color.Blue
        Me.colMinutiaeColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colMinutiaeColor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colMinutiaeColor.Location = New System.Drawing.Point(64, 24)
        Me.colMinutiaeColor.Name = "colMinutiaeColor"
        Me.colMinutiaeColor.Size = New System.Drawing.Size(72, 23)
        Me.colMinutiaeColor.TabIndex = 10
        '
        'grpSegmentColours
        '
        Me.grpSegmentColours.BackColor = System.Drawing.SystemColors.Control
        Me.grpSegmentColours.Controls.Add(Me.colSegmentsColour)
        Me.grpSegmentColours.Controls.Add(Me.Label8)
        Me.grpSegmentColours.Controls.Add(Me.Label9)
        Me.grpSegmentColours.Controls.Add(Me.chbShowSegments)
        Me.grpSegmentColours.Controls.Add(Me.chbShowSegmentsMatched)
        Me.grpSegmentColours.Controls.Add(Me.colSegmentsMatchColour)
        Me.grpSegmentColours.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSegmentColours.Location = New System.Drawing.Point(8, 136)
        Me.grpSegmentColours.Name = "grpSegmentColours"
        Me.grpSegmentColours.Size = New System.Drawing.Size(208, 88)
        Me.grpSegmentColours.TabIndex = 2
        Me.grpSegmentColours.TabStop = False
        Me.grpSegmentColours.Text = "Segments Colours"
        '
        'colSegmentsColour
        '
        Me.colSegmentsColour.CenterColor = System.Drawing.Color.Lime
        Me.colSegmentsColour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colSegmentsColour.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colSegmentsColour.Location = New System.Drawing.Point(64, 24)
        Me.colSegmentsColour.Name = "colSegmentsColour"
        Me.colSegmentsColour.Size = New System.Drawing.Size(72, 23)
        Me.colSegmentsColour.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Match"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Regular"
        '
        'chbShowSegments
        '
        Me.chbShowSegments.BackColor = System.Drawing.Color.Transparent
        Me.chbShowSegments.Checked = True
        Me.chbShowSegments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowSegments.Location = New System.Drawing.Point(144, 24)
        Me.chbShowSegments.Name = "chbShowSegments"
        Me.chbShowSegments.Size = New System.Drawing.Size(56, 24)
        Me.chbShowSegments.TabIndex = 3
        Me.chbShowSegments.Text = "Show"
        '
        'chbShowSegmentsMatched
        '
        Me.chbShowSegmentsMatched.BackColor = System.Drawing.Color.Transparent
        Me.chbShowSegmentsMatched.Checked = True
        Me.chbShowSegmentsMatched.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowSegmentsMatched.Location = New System.Drawing.Point(144, 56)
        Me.chbShowSegmentsMatched.Name = "chbShowSegmentsMatched"
        Me.chbShowSegmentsMatched.Size = New System.Drawing.Size(56, 24)
        Me.chbShowSegmentsMatched.TabIndex = 3
        Me.chbShowSegmentsMatched.Text = "Show"
        '
        'colSegmentsMatchColour
        '
        Me.colSegmentsMatchColour.CenterColor = System.Drawing.Color.Magenta
        Me.colSegmentsMatchColour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colSegmentsMatchColour.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colSegmentsMatchColour.Location = New System.Drawing.Point(64, 56)
        Me.colSegmentsMatchColour.Name = "colSegmentsMatchColour"
        Me.colSegmentsMatchColour.Size = New System.Drawing.Size(72, 23)
        Me.colSegmentsMatchColour.TabIndex = 10
        '
        'grpMinutiaeDirColour
        '
        Me.grpMinutiaeDirColour.BackColor = System.Drawing.SystemColors.Control
        Me.grpMinutiaeDirColour.Controls.Add(Me.Label11)
        Me.grpMinutiaeDirColour.Controls.Add(Me.Label12)
        Me.grpMinutiaeDirColour.Controls.Add(Me.chbShowDirections)
        Me.grpMinutiaeDirColour.Controls.Add(Me.chbShowDirectionsMatched)
        Me.grpMinutiaeDirColour.Controls.Add(Me.colDirectionsColor)
        Me.grpMinutiaeDirColour.Controls.Add(Me.colDirectionsMatchColor)
        Me.grpMinutiaeDirColour.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpMinutiaeDirColour.Location = New System.Drawing.Point(224, 136)
        Me.grpMinutiaeDirColour.Name = "grpMinutiaeDirColour"
        Me.grpMinutiaeDirColour.Size = New System.Drawing.Size(208, 88)
        Me.grpMinutiaeDirColour.TabIndex = 2
        Me.grpMinutiaeDirColour.TabStop = False
        Me.grpMinutiaeDirColour.Text = "Minutiae Direction Colors"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Match"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 16)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Regular"
        '
        'chbShowDirections
        '
        Me.chbShowDirections.BackColor = System.Drawing.Color.Transparent
        Me.chbShowDirections.Checked = True
        Me.chbShowDirections.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowDirections.Location = New System.Drawing.Point(144, 24)
        Me.chbShowDirections.Name = "chbShowDirections"
        Me.chbShowDirections.Size = New System.Drawing.Size(56, 24)
        Me.chbShowDirections.TabIndex = 3
        Me.chbShowDirections.Text = "Show"
        '
        'chbShowDirectionsMatched
        '
        Me.chbShowDirectionsMatched.BackColor = System.Drawing.Color.Transparent
        Me.chbShowDirectionsMatched.Checked = True
        Me.chbShowDirectionsMatched.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbShowDirectionsMatched.Location = New System.Drawing.Point(144, 56)
        Me.chbShowDirectionsMatched.Name = "chbShowDirectionsMatched"
        Me.chbShowDirectionsMatched.Size = New System.Drawing.Size(56, 24)
        Me.chbShowDirectionsMatched.TabIndex = 3
        Me.chbShowDirectionsMatched.Text = "Show"
        '
        'colDirectionsColor
        '
        Me.colDirectionsColor.CenterColor = System.Drawing.Color.Red
        Me.colDirectionsColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colDirectionsColor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDirectionsColor.Location = New System.Drawing.Point(64, 24)
        Me.colDirectionsColor.Name = "colDirectionsColor"
        Me.colDirectionsColor.Size = New System.Drawing.Size(72, 23)
        Me.colDirectionsColor.TabIndex = 10
        '
        'colDirectionsMatchColor
        '
        Me.colDirectionsMatchColor.CenterColor = System.Drawing.Color.Magenta
        Me.colDirectionsMatchColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colDirectionsMatchColor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDirectionsMatchColor.Location = New System.Drawing.Point(64, 56)
        Me.colDirectionsMatchColor.Name = "colDirectionsMatchColor"
        Me.colDirectionsMatchColor.Size = New System.Drawing.Size(72, 23)
        Me.colDirectionsMatchColor.TabIndex = 10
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
        'frmOptions_FingerprintSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 270)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_FingerprintSetup.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_FingerprintSetup"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fingerprint Setup"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpIdentificationSettings.ResumeLayout(False)
        CType(Me.tbxthreshhold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbxRotMaxId, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMinutiaeColour.ResumeLayout(False)
        Me.grpSegmentColours.ResumeLayout(False)
        Me.grpMinutiaeDirColour.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
