Partial Class frmRental_Categories_ViewEdit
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpCutOffTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdDelete As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxLateFee As System.Windows.Forms.TextBox
    Friend WithEvents tbxRentalCost As System.Windows.Forms.TextBox
    Friend WithEvents dtpLateTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents colmCatId As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCatName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentlPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmLateFee As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCutOffTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmLateTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colmDesc As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstviewRentalCategories As System.Windows.Forms.ListView
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Protected Friend WithEvents grpEditDetails As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxDesc As System.Windows.Forms.TextBox
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
  Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Categories_ViewEdit))
  Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
  Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
  Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
  Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
  Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
  Me.cmdDelete = New NETXP.Controls.Bars.CommandBarButtonItem
  Me.BlendPanel1 = New VbPowerPack.BlendPanel
  Me.lstviewRentalCategories = New System.Windows.Forms.ListView
  Me.colmCatId = New System.Windows.Forms.ColumnHeader
  Me.colmCatName = New System.Windows.Forms.ColumnHeader
  Me.colmRentlPrice = New System.Windows.Forms.ColumnHeader
  Me.colmLateFee = New System.Windows.Forms.ColumnHeader
  Me.colmLateTime = New System.Windows.Forms.ColumnHeader
  Me.colmCutOffTime = New System.Windows.Forms.ColumnHeader
  Me.colmDesc = New System.Windows.Forms.ColumnHeader
  Me.grpEditDetails = New NETXP.Controls.XPGroupBox
  Me.tbxDesc = New System.Windows.Forms.TextBox
  Me.Label6 = New System.Windows.Forms.Label
  Me.dtpLateTime = New System.Windows.Forms.DateTimePicker
  Me.Label3 = New System.Windows.Forms.Label
  Me.Label4 = New System.Windows.Forms.Label
  Me.dtpCutOffTime = New System.Windows.Forms.DateTimePicker
  Me.Label1 = New System.Windows.Forms.Label
  Me.tbxName = New System.Windows.Forms.TextBox
  Me.Label2 = New System.Windows.Forms.Label
  Me.tbxRentalCost = New System.Windows.Forms.TextBox
  Me.Label5 = New System.Windows.Forms.Label
  Me.tbxLateFee = New System.Windows.Forms.TextBox
  Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
  CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
  Me.BlendPanel1.SuspendLayout()
  Me.grpEditDetails.SuspendLayout()
  Me.SuspendLayout()
  '
  'CommandBar1
  '
  Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
  Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
  Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
  Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.HelpProvider1.SetHelpKeyword(Me.CommandBar1, "Rent_View_Edit_Categories.htm")
  Me.HelpProvider1.SetHelpNavigator(Me.CommandBar1, System.Windows.Forms.HelpNavigator.Topic)
  Me.CommandBar1.ID = 26018
  Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdDelete})
  Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
  Me.CommandBar1.Margins.Bottom = 1
  Me.CommandBar1.Margins.Left = 1
  Me.CommandBar1.Margins.Right = 1
  Me.CommandBar1.Margins.Top = 1
  Me.CommandBar1.Name = "CommandBar1"
  Me.HelpProvider1.SetShowHelp(Me.CommandBar1, True)
  Me.CommandBar1.Size = New System.Drawing.Size(688, 39)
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
  'cmdDelete
  '
  Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
  Me.cmdDelete.PadHorizontal = 10
  Me.cmdDelete.ShowText = True
  Me.cmdDelete.Text = "Delete"
  '
  'BlendPanel1
  '
  Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
  Me.BlendPanel1.Controls.Add(Me.lstviewRentalCategories)
  Me.BlendPanel1.Controls.Add(Me.grpEditDetails)
  Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
  Me.BlendPanel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
  Me.BlendPanel1.Name = "BlendPanel1"
  Me.BlendPanel1.Size = New System.Drawing.Size(688, 327)
  Me.BlendPanel1.TabIndex = 3
  '
  'lstviewRentalCategories
  '
  Me.lstviewRentalCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
              Or System.Windows.Forms.AnchorStyles.Left) _
              Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
  Me.lstviewRentalCategories.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCatId, Me.colmCatName, Me.colmRentlPrice, Me.colmLateFee, Me.colmLateTime, Me.colmCutOffTime, Me.colmDesc})
  Me.lstviewRentalCategories.FullRowSelect = True
  Me.lstviewRentalCategories.GridLines = True
  Me.lstviewRentalCategories.Location = New System.Drawing.Point(0, 0)
  Me.lstviewRentalCategories.Name = "lstviewRentalCategories"
  Me.lstviewRentalCategories.Size = New System.Drawing.Size(688, 200)
  Me.lstviewRentalCategories.TabIndex = 1
  Me.lstviewRentalCategories.View = System.Windows.Forms.View.Details
  '
  'colmCatId
  '
  Me.colmCatId.Text = "Number"
  Me.colmCatId.Width = 68
  '
  'colmCatName
  '
  Me.colmCatName.Text = "Category Name"
  Me.colmCatName.Width = 110
  '
  'colmRentlPrice
  '
  Me.colmRentlPrice.Text = "Rental Price"
  Me.colmRentlPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
  Me.colmRentlPrice.Width = 80
  '
  'colmLateFee
  '
  Me.colmLateFee.Text = "Late Fee"
  Me.colmLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
  Me.colmLateFee.Width = 68
  '
  'colmLateTime
  '
  Me.colmLateTime.Text = "Late Time"
  Me.colmLateTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
  Me.colmLateTime.Width = 74
  '
  'colmCutOffTime
  '
  Me.colmCutOffTime.Text = "Cut Off Time"
  Me.colmCutOffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
  Me.colmCutOffTime.Width = 78
  '
  'colmDesc
  '
  Me.colmDesc.Text = "Category Description"
  Me.colmDesc.Width = 202
  '
  'grpEditDetails
  '
  Me.grpEditDetails.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
  Me.grpEditDetails.BackColor = System.Drawing.SystemColors.Control
  Me.grpEditDetails.Controls.Add(Me.tbxDesc)
  Me.grpEditDetails.Controls.Add(Me.Label6)
  Me.grpEditDetails.Controls.Add(Me.dtpLateTime)
  Me.grpEditDetails.Controls.Add(Me.Label3)
  Me.grpEditDetails.Controls.Add(Me.Label4)
  Me.grpEditDetails.Controls.Add(Me.dtpCutOffTime)
  Me.grpEditDetails.Controls.Add(Me.Label1)
  Me.grpEditDetails.Controls.Add(Me.tbxName)
  Me.grpEditDetails.Controls.Add(Me.Label2)
  Me.grpEditDetails.Controls.Add(Me.tbxRentalCost)
  Me.grpEditDetails.Controls.Add(Me.Label5)
  Me.grpEditDetails.Controls.Add(Me.tbxLateFee)
  Me.grpEditDetails.FlatStyle = System.Windows.Forms.FlatStyle.System
  Me.grpEditDetails.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.grpEditDetails.Location = New System.Drawing.Point(8, 216)
  Me.grpEditDetails.Name = "grpEditDetails"
  Me.grpEditDetails.Size = New System.Drawing.Size(672, 100)
  Me.grpEditDetails.TabIndex = 0
  Me.grpEditDetails.TabStop = False
  Me.grpEditDetails.Text = "Edit Details"
  '
  'tbxDesc
  '
  Me.tbxDesc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.tbxDesc.Location = New System.Drawing.Point(440, 48)
  Me.tbxDesc.Multiline = True
  Me.tbxDesc.Name = "tbxDesc"
  Me.tbxDesc.Size = New System.Drawing.Size(224, 32)
  Me.tbxDesc.TabIndex = 14
  Me.tbxDesc.Text = ""
  '
  'Label6
  '
  Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.Label6.Location = New System.Drawing.Point(440, 24)
  Me.Label6.Name = "Label6"
  Me.Label6.Size = New System.Drawing.Size(64, 24)
  Me.Label6.TabIndex = 13
  Me.Label6.Text = "Description"
  Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
  '
  'dtpLateTime
  '
  Me.dtpLateTime.CustomFormat = "HH:mm"
  Me.dtpLateTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.dtpLateTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
  Me.dtpLateTime.Location = New System.Drawing.Point(368, 24)
  Me.dtpLateTime.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
  Me.dtpLateTime.Name = "dtpLateTime"
  Me.dtpLateTime.ShowUpDown = True
  Me.dtpLateTime.Size = New System.Drawing.Size(64, 20)
  Me.dtpLateTime.TabIndex = 11
  Me.dtpLateTime.Value = New Date(2006, 4, 30, 1, 2, 0, 0)
  '
  'Label3
  '
  Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.Label3.Location = New System.Drawing.Point(296, 24)
  Me.Label3.Name = "Label3"
  Me.Label3.Size = New System.Drawing.Size(72, 23)
  Me.Label3.TabIndex = 10
  Me.Label3.Text = "Late Time"
  Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
  '
  'Label4
  '
  Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.Label4.Location = New System.Drawing.Point(296, 56)
  Me.Label4.Name = "Label4"
  Me.Label4.Size = New System.Drawing.Size(72, 23)
  Me.Label4.TabIndex = 9
  Me.Label4.Text = "Cut Off Time"
  Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
  '
  'dtpCutOffTime
  '
  Me.dtpCutOffTime.CustomFormat = "HH:mm"
  Me.dtpCutOffTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.dtpCutOffTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
  Me.dtpCutOffTime.Location = New System.Drawing.Point(368, 56)
  Me.dtpCutOffTime.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
  Me.dtpCutOffTime.Name = "dtpCutOffTime"
  Me.dtpCutOffTime.ShowUpDown = True
  Me.dtpCutOffTime.Size = New System.Drawing.Size(64, 20)
  Me.dtpCutOffTime.TabIndex = 12
  '
  'Label1
  '
  Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.Label1.Location = New System.Drawing.Point(8, 24)
  Me.Label1.Name = "Label1"
  Me.Label1.Size = New System.Drawing.Size(88, 23)
  Me.Label1.TabIndex = 6
  Me.Label1.Text = "Category Name"
  Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
  '
  'tbxName
  '
  Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.tbxName.Location = New System.Drawing.Point(96, 24)
  Me.tbxName.Name = "tbxName"
  Me.tbxName.Size = New System.Drawing.Size(184, 20)
  Me.tbxName.TabIndex = 3
  Me.tbxName.Text = ""
  '
  'Label2
  '
  Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.Label2.Location = New System.Drawing.Point(8, 56)
  Me.Label2.Name = "Label2"
  Me.Label2.Size = New System.Drawing.Size(88, 23)
  Me.Label2.TabIndex = 7
  Me.Label2.Text = "Rental Charge"
  Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
  '
  'tbxRentalCost
  '
  Me.tbxRentalCost.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.tbxRentalCost.Location = New System.Drawing.Point(96, 56)
  Me.tbxRentalCost.Name = "tbxRentalCost"
  Me.tbxRentalCost.Size = New System.Drawing.Size(72, 23)
  Me.tbxRentalCost.TabIndex = 4
  Me.tbxRentalCost.Text = ""
  Me.tbxRentalCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
  '
  'Label5
  '
  Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.Label5.Location = New System.Drawing.Point(168, 56)
  Me.Label5.Name = "Label5"
  Me.Label5.Size = New System.Drawing.Size(48, 23)
  Me.Label5.TabIndex = 5
  Me.Label5.Text = "Late Fee"
  Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
  '
  'tbxLateFee
  '
  Me.tbxLateFee.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
  Me.tbxLateFee.Location = New System.Drawing.Point(216, 56)
  Me.tbxLateFee.Name = "tbxLateFee"
  Me.tbxLateFee.Size = New System.Drawing.Size(64, 23)
  Me.tbxLateFee.TabIndex = 8
  Me.tbxLateFee.Text = ""
  Me.tbxLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
  '
  'HelpProvider1
  '
  Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
  '
  'frmRental_Categories_ViewEdit
  '
  Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
  Me.ClientSize = New System.Drawing.Size(688, 366)
  Me.Controls.Add(Me.BlendPanel1)
  Me.Controls.Add(Me.CommandBar1)
  Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
  Me.Name = "frmRental_Categories_ViewEdit"
  Me.ShowInTaskbar = False
  Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
  Me.Text = "View / Edit Rental Categories"
  CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
  Me.BlendPanel1.ResumeLayout(False)
  Me.grpEditDetails.ResumeLayout(False)
  Me.ResumeLayout(False)

 End Sub
End Class
