<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRentals_ChangeCategories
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
    Friend WithEvents lstviewRentalItems As System.Windows.Forms.ListView
    Friend WithEvents colmRentalNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedDate As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents grpLoadData As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbItemCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdNewCategory As System.Windows.Forms.ComboBox
    Protected Friend WithEvents grpNewCategory As NETXP.Controls.XPGroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_ChangeCategories))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.lstviewRentalItems = New System.Windows.Forms.ListView()
        Me.colmRentalNumber = New System.Windows.Forms.ColumnHeader()
        Me.colmRentalTitle = New System.Windows.Forms.ColumnHeader()
        Me.colmRentalCategory = New System.Windows.Forms.ColumnHeader()
        Me.colmCreatedDate = New System.Windows.Forms.ColumnHeader()
        Me.grpLoadData = New NETXP.Controls.XPGroupBox()
        Me.cmbItemCategory = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpNewCategory = New NETXP.Controls.XPGroupBox()
        Me.cmdNewCategory = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpLoadData.SuspendLayout()
        Me.grpNewCategory.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(656, 39)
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
        Me.cmdSave.Text = "Change Selected Rentals"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lstviewRentalItems)
        Me.BlendPanel1.Controls.Add(Me.grpLoadData)
        Me.BlendPanel1.Controls.Add(Me.grpNewCategory)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(656, 359)
        Me.BlendPanel1.TabIndex = 3
        '
        'lstviewRentalItems
        '
        Me.lstviewRentalItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstviewRentalItems.CheckBoxes = True
        Me.lstviewRentalItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmRentalNumber, Me.colmRentalTitle, Me.colmRentalCategory, Me.colmCreatedDate})
        Me.lstviewRentalItems.FullRowSelect = True
        Me.lstviewRentalItems.GridLines = True
        Me.lstviewRentalItems.Location = New System.Drawing.Point(0, 80)
        Me.lstviewRentalItems.MultiSelect = False
        Me.lstviewRentalItems.Name = "lstviewRentalItems"
        Me.lstviewRentalItems.Size = New System.Drawing.Size(656, 280)
        Me.lstviewRentalItems.TabIndex = 2
        Me.lstviewRentalItems.View = System.Windows.Forms.View.Details
        '
        'colmRentalNumber
        '
        Me.colmRentalNumber.Text = "Number"
        Me.colmRentalNumber.Width = 79
        '
        'colmRentalTitle
        '
        Me.colmRentalTitle.Text = "Title"
        Me.colmRentalTitle.Width = 200
        '
        'colmRentalCategory
        '
        Me.colmRentalCategory.Text = "Category"
        Me.colmRentalCategory.Width = 100
        '
        'colmCreatedDate
        '
        Me.colmCreatedDate.Text = "Created Date"
        Me.colmCreatedDate.Width = 93
        '
        'grpLoadData
        '
        Me.grpLoadData.BackColor = System.Drawing.SystemColors.Control
        Me.grpLoadData.Controls.Add(Me.cmbItemCategory)
        Me.grpLoadData.Controls.Add(Me.Label1)
        Me.grpLoadData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLoadData.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLoadData.Location = New System.Drawing.Point(8, 8)
        Me.grpLoadData.Name = "grpLoadData"
        Me.grpLoadData.Size = New System.Drawing.Size(248, 64)
        Me.grpLoadData.TabIndex = 0
        Me.grpLoadData.TabStop = False
        Me.grpLoadData.Text = "Load Rentals"
        '
        'cmbItemCategory
        '
        Me.cmbItemCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemCategory.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbItemCategory.Location = New System.Drawing.Point(104, 24)
        Me.cmbItemCategory.Name = "cmbItemCategory"
        Me.cmbItemCategory.Size = New System.Drawing.Size(136, 24)
        Me.cmbItemCategory.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Load All From"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpNewCategory
        '
        Me.grpNewCategory.BackColor = System.Drawing.SystemColors.Control
        Me.grpNewCategory.Controls.Add(Me.cmdNewCategory)
        Me.grpNewCategory.Controls.Add(Me.Label2)
        Me.grpNewCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNewCategory.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNewCategory.Location = New System.Drawing.Point(264, 8)
        Me.grpNewCategory.Name = "grpNewCategory"
        Me.grpNewCategory.Size = New System.Drawing.Size(304, 64)
        Me.grpNewCategory.TabIndex = 0
        Me.grpNewCategory.TabStop = False
        Me.grpNewCategory.Text = "New Category"
        '
        'cmdNewCategory
        '
        Me.cmdNewCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdNewCategory.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewCategory.Location = New System.Drawing.Point(160, 24)
        Me.cmdNewCategory.Name = "cmdNewCategory"
        Me.cmdNewCategory.Size = New System.Drawing.Size(136, 24)
        Me.cmdNewCategory.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Change Selected Items to"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_ChangeCategories
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(656, 398)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_MoveRentalsBtwnCat.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRentals_ChangeCategories"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Rental Categories"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpLoadData.ResumeLayout(False)
        Me.grpNewCategory.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
