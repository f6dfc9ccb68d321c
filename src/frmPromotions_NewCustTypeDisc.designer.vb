<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromotions_NewCustTypeDisc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chbTue As NETXP.Controls.XPCheckBox
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmbCustType As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSaveAndClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents grpDaysActive As NETXP.Controls.XPGroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents chbMon As NETXP.Controls.XPCheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxDisc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chbSat As NETXP.Controls.XPCheckBox
    Friend WithEvents chbFri As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdApply_To As System.Windows.Forms.ComboBox
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents grpSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents chbThur As NETXP.Controls.XPCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chbSun As NETXP.Controls.XPCheckBox
    Friend WithEvents chbWed As NETXP.Controls.XPCheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPromotions_NewCustTypeDisc))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSaveAndClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpSettings = New NETXP.Controls.XPGroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdApply_To = New System.Windows.Forms.ComboBox
        Me.cmbCustType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxDisc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpDaysActive = New NETXP.Controls.XPGroupBox
        Me.chbMon = New NETXP.Controls.XPCheckBox
        Me.chbTue = New NETXP.Controls.XPCheckBox
        Me.chbWed = New NETXP.Controls.XPCheckBox
        Me.chbThur = New NETXP.Controls.XPCheckBox
        Me.chbFri = New NETXP.Controls.XPCheckBox
        Me.chbSat = New NETXP.Controls.XPCheckBox
        Me.chbSun = New NETXP.Controls.XPCheckBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpSettings.SuspendLayout()
        Me.grpDaysActive.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdSaveAndClose})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(296, 39)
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
        Me.cmdSave.PadHorizontal = 5
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdSaveAndClose
        '
        Me.cmdSaveAndClose.Image = CType(resources.GetObject("cmdSaveAndClose.Image"), System.Drawing.Image)
        Me.cmdSaveAndClose.PadHorizontal = 5
        Me.cmdSaveAndClose.ShowText = True
        Me.cmdSaveAndClose.Text = "Save And Close"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpSettings)
        Me.BlendPanel1.Controls.Add(Me.grpDaysActive)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(296, 255)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpSettings
        '
        Me.grpSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpSettings.Controls.Add(Me.Label4)
        Me.grpSettings.Controls.Add(Me.cmdApply_To)
        Me.grpSettings.Controls.Add(Me.cmbCustType)
        Me.grpSettings.Controls.Add(Me.Label2)
        Me.grpSettings.Controls.Add(Me.Label1)
        Me.grpSettings.Controls.Add(Me.tbxDisc)
        Me.grpSettings.Controls.Add(Me.Label3)
        Me.grpSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Size = New System.Drawing.Size(280, 128)
        Me.grpSettings.TabIndex = 0
        Me.grpSettings.TabStop = False
        Me.grpSettings.Text = "Settings"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Applys to"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdApply_To
        '
        Me.cmdApply_To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdApply_To.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply_To.Items.AddRange(New Object() {"ALL", "Contract Customers", "Non-Contract Customers"})
        Me.cmdApply_To.Location = New System.Drawing.Point(96, 96)
        Me.cmdApply_To.Name = "cmdApply_To"
        Me.cmdApply_To.Size = New System.Drawing.Size(136, 24)
        Me.cmdApply_To.TabIndex = 4
        '
        'cmbCustType
        '
        Me.cmbCustType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCustType.Location = New System.Drawing.Point(96, 32)
        Me.cmbCustType.MaxDropDownItems = 10
        Me.cmbCustType.Name = "cmbCustType"
        Me.cmbCustType.Size = New System.Drawing.Size(128, 24)
        Me.cmbCustType.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Customer Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Discount"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxDisc
        '
        Me.tbxDisc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDisc.Location = New System.Drawing.Point(96, 64)
        Me.tbxDisc.MaxLength = 3
        Me.tbxDisc.Name = "tbxDisc"
        Me.tbxDisc.Size = New System.Drawing.Size(64, 20)
        Me.tbxDisc.TabIndex = 1
        Me.tbxDisc.Text = ""
        Me.tbxDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(160, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "%"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpDaysActive
        '
        Me.grpDaysActive.BackColor = System.Drawing.SystemColors.Control
        Me.grpDaysActive.Controls.Add(Me.chbMon)
        Me.grpDaysActive.Controls.Add(Me.chbTue)
        Me.grpDaysActive.Controls.Add(Me.chbWed)
        Me.grpDaysActive.Controls.Add(Me.chbThur)
        Me.grpDaysActive.Controls.Add(Me.chbFri)
        Me.grpDaysActive.Controls.Add(Me.chbSat)
        Me.grpDaysActive.Controls.Add(Me.chbSun)
        Me.grpDaysActive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDaysActive.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDaysActive.Location = New System.Drawing.Point(8, 144)
        Me.grpDaysActive.Name = "grpDaysActive"
        Me.grpDaysActive.Size = New System.Drawing.Size(280, 104)
        Me.grpDaysActive.TabIndex = 2
        Me.grpDaysActive.TabStop = False
        Me.grpDaysActive.Text = "Days Active"
        '
        'chbMon
        '
        Me.chbMon.BackColor = System.Drawing.Color.Transparent
        Me.chbMon.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbMon.Location = New System.Drawing.Point(16, 24)
        Me.chbMon.Name = "chbMon"
        Me.chbMon.Size = New System.Drawing.Size(64, 24)
        Me.chbMon.TabIndex = 0
        Me.chbMon.Text = "Monday"
        '
        'chbTue
        '
        Me.chbTue.BackColor = System.Drawing.Color.Transparent
        Me.chbTue.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTue.Location = New System.Drawing.Point(88, 24)
        Me.chbTue.Name = "chbTue"
        Me.chbTue.Size = New System.Drawing.Size(72, 24)
        Me.chbTue.TabIndex = 1
        Me.chbTue.Text = "Tuesday"
        '
        'chbWed
        '
        Me.chbWed.BackColor = System.Drawing.Color.Transparent
        Me.chbWed.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbWed.Location = New System.Drawing.Point(160, 24)
        Me.chbWed.Name = "chbWed"
        Me.chbWed.Size = New System.Drawing.Size(88, 24)
        Me.chbWed.TabIndex = 2
        Me.chbWed.Text = "Wednesday"
        '
        'chbThur
        '
        Me.chbThur.BackColor = System.Drawing.Color.Transparent
        Me.chbThur.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbThur.Location = New System.Drawing.Point(16, 48)
        Me.chbThur.Name = "chbThur"
        Me.chbThur.Size = New System.Drawing.Size(72, 24)
        Me.chbThur.TabIndex = 3
        Me.chbThur.Text = "Thursday"
        '
        'chbFri
        '
        Me.chbFri.BackColor = System.Drawing.Color.Transparent
        Me.chbFri.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFri.Location = New System.Drawing.Point(88, 48)
        Me.chbFri.Name = "chbFri"
        Me.chbFri.Size = New System.Drawing.Size(56, 24)
        Me.chbFri.TabIndex = 4
        Me.chbFri.Text = "Friday"
        '
        'chbSat
        '
        Me.chbSat.BackColor = System.Drawing.Color.Transparent
        Me.chbSat.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSat.Location = New System.Drawing.Point(160, 48)
        Me.chbSat.Name = "chbSat"
        Me.chbSat.Size = New System.Drawing.Size(80, 24)
        Me.chbSat.TabIndex = 5
        Me.chbSat.Text = "Saturday"
        '
        'chbSun
        '
        Me.chbSun.BackColor = System.Drawing.Color.Transparent
        Me.chbSun.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSun.Location = New System.Drawing.Point(16, 72)
        Me.chbSun.Name = "chbSun"
        Me.chbSun.Size = New System.Drawing.Size(88, 24)
        Me.chbSun.TabIndex = 6
        Me.chbSun.Text = "Sunday"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmPromotions_NewCustTypeDisc
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(296, 294)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_New_CustTypeDisc.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPromotions_NewCustTypeDisc"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Customer Type Discount"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpSettings.ResumeLayout(False)
        Me.grpDaysActive.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
