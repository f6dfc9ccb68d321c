Partial Public Class frmRental_Categories_Create
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpLateTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents tbxRentalCost As System.Windows.Forms.TextBox
    Friend WithEvents tbxDesc As System.Windows.Forms.TextBox
    Friend WithEvents tbxLateFee As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents dtpCutOffTime As System.Windows.Forms.DateTimePicker
    Protected Friend WithEvents grpRentalCategory As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdNew As NETXP.Controls.Bars.CommandBarButtonItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Categories_Create))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdNew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpRentalCategory = New NETXP.Controls.XPGroupBox
        Me.dtpLateTime = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxRentalCost = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxLateFee = New System.Windows.Forms.TextBox
        Me.dtpCutOffTime = New System.Windows.Forms.DateTimePicker
        Me.tbxDesc = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpRentalCategory.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdNew})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(328, 39)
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
        'cmdNew
        '
        Me.cmdNew.Enabled = False
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.PadHorizontal = 10
        Me.cmdNew.ShowText = True
        Me.cmdNew.Text = "New"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpRentalCategory)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(328, 247)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpRentalCategory
        '
        Me.grpRentalCategory.BackColor = System.Drawing.SystemColors.Control
        Me.grpRentalCategory.Controls.Add(Me.dtpLateTime)
        Me.grpRentalCategory.Controls.Add(Me.Label1)
        Me.grpRentalCategory.Controls.Add(Me.tbxName)
        Me.grpRentalCategory.Controls.Add(Me.Label2)
        Me.grpRentalCategory.Controls.Add(Me.Label3)
        Me.grpRentalCategory.Controls.Add(Me.Label4)
        Me.grpRentalCategory.Controls.Add(Me.tbxRentalCost)
        Me.grpRentalCategory.Controls.Add(Me.Label5)
        Me.grpRentalCategory.Controls.Add(Me.tbxLateFee)
        Me.grpRentalCategory.Controls.Add(Me.dtpCutOffTime)
        Me.grpRentalCategory.Controls.Add(Me.tbxDesc)
        Me.grpRentalCategory.Controls.Add(Me.Label6)
        Me.grpRentalCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRentalCategory.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRentalCategory.Location = New System.Drawing.Point(8, 16)
        Me.grpRentalCategory.Name = "grpRentalCategory"
        Me.grpRentalCategory.Size = New System.Drawing.Size(312, 224)
        Me.grpRentalCategory.TabIndex = 0
        Me.grpRentalCategory.TabStop = False
        Me.grpRentalCategory.Text = "Rental Category"
        '
        'dtpLateTime
        '
        Me.dtpLateTime.CustomFormat = "HH:mm"
        Me.dtpLateTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLateTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLateTime.Location = New System.Drawing.Point(112, 88)
        Me.dtpLateTime.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpLateTime.Name = "dtpLateTime"
        Me.dtpLateTime.ShowUpDown = True
        Me.dtpLateTime.Size = New System.Drawing.Size(64, 20)
        Me.dtpLateTime.TabIndex = 3
        Me.dtpLateTime.Value = New Date(2006, 4, 30, 1, 2, 0, 0)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Category Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxName
        '
        Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxName.Location = New System.Drawing.Point(112, 24)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(184, 20)
        Me.tbxName.TabIndex = 0
        Me.tbxName.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Rental Charge"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Late Time"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Cut Off Time"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxRentalCost
        '
        Me.tbxRentalCost.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRentalCost.Location = New System.Drawing.Point(112, 56)
        Me.tbxRentalCost.Name = "tbxRentalCost"
        Me.tbxRentalCost.Size = New System.Drawing.Size(72, 23)
        Me.tbxRentalCost.TabIndex = 1
        Me.tbxRentalCost.Text = ""
        Me.tbxRentalCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(184, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Late Fee"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxLateFee
        '
        Me.tbxLateFee.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxLateFee.Location = New System.Drawing.Point(232, 56)
        Me.tbxLateFee.Name = "tbxLateFee"
        Me.tbxLateFee.Size = New System.Drawing.Size(64, 23)
        Me.tbxLateFee.TabIndex = 2
        Me.tbxLateFee.Text = ""
        Me.tbxLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpCutOffTime
        '
        Me.dtpCutOffTime.CustomFormat = "HH:mm"
        Me.dtpCutOffTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCutOffTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCutOffTime.Location = New System.Drawing.Point(112, 120)
        Me.dtpCutOffTime.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpCutOffTime.Name = "dtpCutOffTime"
        Me.dtpCutOffTime.ShowUpDown = True
        Me.dtpCutOffTime.Size = New System.Drawing.Size(64, 20)
        Me.dtpCutOffTime.TabIndex = 4
        '
        'tbxDesc
        '
        Me.tbxDesc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDesc.Location = New System.Drawing.Point(16, 176)
        Me.tbxDesc.Multiline = True
        Me.tbxDesc.Name = "tbxDesc"
        Me.tbxDesc.Size = New System.Drawing.Size(280, 40)
        Me.tbxDesc.TabIndex = 5
        Me.tbxDesc.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Description"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRental_Categories_Create
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 286)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_Creating_a_new_rental_category.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRental_Categories_Create"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Rental Category Definition"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpRentalCategory.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
