<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromotions_NewRentalPromo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSaveAndClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents chbMon As NETXP.Controls.XPCheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxPrice As System.Windows.Forms.TextBox
    Friend WithEvents cmdRentalCat As System.Windows.Forms.ComboBox
    Friend WithEvents grpSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents grpDaysActive As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxNoOfItems As System.Windows.Forms.TextBox
    Friend WithEvents tbxDays As System.Windows.Forms.TextBox
    Friend WithEvents chbTue As NETXP.Controls.XPCheckBox
    Friend WithEvents chbWed As NETXP.Controls.XPCheckBox
    Friend WithEvents chbThur As NETXP.Controls.XPCheckBox
    Friend WithEvents chbFri As NETXP.Controls.XPCheckBox
    Friend WithEvents chbSat As NETXP.Controls.XPCheckBox
    Friend WithEvents chbSun As NETXP.Controls.XPCheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbApply_To As System.Windows.Forms.ComboBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPromotions_NewRentalPromo))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSaveAndClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpSettings = New NETXP.Controls.XPGroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbApply_To = New System.Windows.Forms.ComboBox
        Me.tbxPrice = New System.Windows.Forms.TextBox
        Me.cmdRentalCat = New System.Windows.Forms.ComboBox
        Me.tbxNoOfItems = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxDays = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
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
        Me.CommandBar1.Size = New System.Drawing.Size(282, 39)
        Me.CommandBar1.TabIndex = 1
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
        'cmdSaveAndClose
        '
        Me.cmdSaveAndClose.Image = CType(resources.GetObject("cmdSaveAndClose.Image"), System.Drawing.Image)
        Me.cmdSaveAndClose.ShowText = True
        Me.cmdSaveAndClose.Text = "Save And Close"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpSettings)
        Me.BlendPanel1.Controls.Add(Me.grpDaysActive)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(282, 313)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpSettings
        '
        Me.grpSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpSettings.Controls.Add(Me.Label7)
        Me.grpSettings.Controls.Add(Me.cmbApply_To)
        Me.grpSettings.Controls.Add(Me.tbxPrice)
        Me.grpSettings.Controls.Add(Me.cmdRentalCat)
        Me.grpSettings.Controls.Add(Me.tbxNoOfItems)
        Me.grpSettings.Controls.Add(Me.Label1)
        Me.grpSettings.Controls.Add(Me.Label2)
        Me.grpSettings.Controls.Add(Me.Label3)
        Me.grpSettings.Controls.Add(Me.tbxDays)
        Me.grpSettings.Controls.Add(Me.Label4)
        Me.grpSettings.Controls.Add(Me.Label5)
        Me.grpSettings.Controls.Add(Me.Label6)
        Me.grpSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Size = New System.Drawing.Size(264, 184)
        Me.grpSettings.TabIndex = 0
        Me.grpSettings.TabStop = False
        Me.grpSettings.Text = "Settings"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Applys to"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbApply_To
        '
        Me.cmbApply_To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApply_To.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbApply_To.Items.AddRange(New Object() {"ALL", "Contract Customers", "Non-Contract Customers"})
        Me.cmbApply_To.Location = New System.Drawing.Point(96, 152)
        Me.cmbApply_To.Name = "cmbApply_To"
        Me.cmbApply_To.Size = New System.Drawing.Size(136, 24)
        Me.cmbApply_To.TabIndex = 5
        '
        'tbxPrice
        '
        Me.tbxPrice.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPrice.Location = New System.Drawing.Point(96, 120)
        Me.tbxPrice.Name = "tbxPrice"
        Me.tbxPrice.Size = New System.Drawing.Size(80, 20)
        Me.tbxPrice.TabIndex = 3
        Me.tbxPrice.Text = ""
        Me.tbxPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdRentalCat
        '
        Me.cmdRentalCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdRentalCat.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalCat.Location = New System.Drawing.Point(96, 56)
        Me.cmdRentalCat.Name = "cmdRentalCat"
        Me.cmdRentalCat.Size = New System.Drawing.Size(136, 24)
        Me.cmdRentalCat.TabIndex = 1
        '
        'tbxNoOfItems
        '
        Me.tbxNoOfItems.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNoOfItems.Location = New System.Drawing.Point(96, 24)
        Me.tbxNoOfItems.Name = "tbxNoOfItems"
        Me.tbxNoOfItems.Size = New System.Drawing.Size(80, 20)
        Me.tbxNoOfItems.TabIndex = 0
        Me.tbxNoOfItems.Text = ""
        Me.tbxNoOfItems.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Rent"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "From"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(184, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "days"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxDays
        '
        Me.tbxDays.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDays.Location = New System.Drawing.Point(96, 88)
        Me.tbxDays.Name = "tbxDays"
        Me.tbxDays.Size = New System.Drawing.Size(80, 20)
        Me.tbxDays.TabIndex = 2
        Me.tbxDays.Text = ""
        Me.tbxDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "For"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(184, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Items"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Total Price"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.grpDaysActive.Location = New System.Drawing.Point(8, 200)
        Me.grpDaysActive.Name = "grpDaysActive"
        Me.grpDaysActive.Size = New System.Drawing.Size(264, 104)
        Me.grpDaysActive.TabIndex = 1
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
        'frmPromotions_NewRentalPromo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(282, 352)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_New_Rental_Promo.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPromotions_NewRentalPromo"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Rental Promotion"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpSettings.ResumeLayout(False)
        Me.grpDaysActive.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
