Partial Class frmPromotions_EditRentalPromo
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents lstviewPromoViewer As System.Windows.Forms.ListView
    Friend WithEvents colmID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmItems As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCategory1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCategory2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalDays As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTotalPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmApplysTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpPromoEditor As NETXP.Controls.XPGroupBox
    Friend WithEvents colmMon As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTue As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmWed As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmThur As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmFri As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSat As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSun As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbxNoOfItems As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxPrice As System.Windows.Forms.TextBox
    Friend WithEvents tbxDays As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbApply_To As System.Windows.Forms.ComboBox
    Friend WithEvents grpDaysActive As NETXP.Controls.XPGroupBox
    Friend WithEvents chbMon As NETXP.Controls.XPCheckBox
    Friend WithEvents chbTue As NETXP.Controls.XPCheckBox
    Friend WithEvents chbWed As NETXP.Controls.XPCheckBox
    Friend WithEvents chbThur As NETXP.Controls.XPCheckBox
    Friend WithEvents chbFri As NETXP.Controls.XPCheckBox
    Friend WithEvents chbSat As NETXP.Controls.XPCheckBox
    Friend WithEvents cntxtmnuGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents chbSun As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdRentalCat1 As System.Windows.Forms.ComboBox
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lblTotalPrice As System.Windows.Forms.Label
    Friend WithEvents cntxtmnuDaysActive As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteAll As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents lblFor As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPromotions_EditRentalPromo))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.lstviewPromoViewer = New System.Windows.Forms.ListView()
        Me.colmID = New System.Windows.Forms.ColumnHeader()
        Me.colmName = New System.Windows.Forms.ColumnHeader()
        Me.colmItems = New System.Windows.Forms.ColumnHeader()
        Me.colmCategory1 = New System.Windows.Forms.ColumnHeader()
        Me.colmCategory2 = New System.Windows.Forms.ColumnHeader()
        Me.colmRentalDays = New System.Windows.Forms.ColumnHeader()
        Me.colmTotalPrice = New System.Windows.Forms.ColumnHeader()
        Me.colmApplysTo = New System.Windows.Forms.ColumnHeader()
        Me.colmMon = New System.Windows.Forms.ColumnHeader()
        Me.colmTue = New System.Windows.Forms.ColumnHeader()
        Me.colmWed = New System.Windows.Forms.ColumnHeader()
        Me.colmThur = New System.Windows.Forms.ColumnHeader()
        Me.colmFri = New System.Windows.Forms.ColumnHeader()
        Me.colmSat = New System.Windows.Forms.ColumnHeader()
        Me.colmSun = New System.Windows.Forms.ColumnHeader()
        Me.cntxtmnuGrid = New System.Windows.Forms.ContextMenu()
        Me.mnuDelete = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteAll = New System.Windows.Forms.MenuItem()
        Me.grpPromoEditor = New NETXP.Controls.XPGroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbApply_To = New System.Windows.Forms.ComboBox()
        Me.tbxPrice = New System.Windows.Forms.TextBox()
        Me.lblDays = New System.Windows.Forms.Label()
        Me.tbxDays = New System.Windows.Forms.TextBox()
        Me.lblFor = New System.Windows.Forms.Label()
        Me.lblTotalPrice = New System.Windows.Forms.Label()
        Me.cmdRentalCat1 = New System.Windows.Forms.ComboBox()
        Me.tbxNoOfItems = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpDaysActive = New NETXP.Controls.XPGroupBox()
        Me.cntxtmnuDaysActive = New System.Windows.Forms.ContextMenu()
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem()
        Me.mnuUnSelectAll = New System.Windows.Forms.MenuItem()
        Me.chbMon = New NETXP.Controls.XPCheckBox()
        Me.chbTue = New NETXP.Controls.XPCheckBox()
        Me.chbWed = New NETXP.Controls.XPCheckBox()
        Me.chbThur = New NETXP.Controls.XPCheckBox()
        Me.chbFri = New NETXP.Controls.XPCheckBox()
        Me.chbSat = New NETXP.Controls.XPCheckBox()
        Me.chbSun = New NETXP.Controls.XPCheckBox()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPromoEditor.SuspendLayout()
        Me.grpDaysActive.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(864, 39)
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
        'lstviewPromoViewer
        '
        Me.lstviewPromoViewer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstviewPromoViewer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmID, Me.colmName, Me.colmItems, Me.colmCategory1, Me.colmCategory2, Me.colmRentalDays, Me.colmTotalPrice, Me.colmApplysTo, Me.colmMon, Me.colmTue, Me.colmWed, Me.colmThur, Me.colmFri, Me.colmSat, Me.colmSun})
        Me.lstviewPromoViewer.ContextMenu = Me.cntxtmnuGrid
        Me.lstviewPromoViewer.FullRowSelect = True
        Me.lstviewPromoViewer.GridLines = True
        Me.lstviewPromoViewer.Location = New System.Drawing.Point(0, 37)
        Me.lstviewPromoViewer.MultiSelect = False
        Me.lstviewPromoViewer.Name = "lstviewPromoViewer"
        Me.lstviewPromoViewer.Size = New System.Drawing.Size(864, 181)
        Me.lstviewPromoViewer.TabIndex = 0
        Me.lstviewPromoViewer.View = System.Windows.Forms.View.Details
        '
        'colmID
        '
        Me.colmID.Text = "Number"
        Me.colmID.Width = 77
        '
        'colmName
        '
        Me.colmName.Text = "Name"
        Me.colmName.Width = 119
        '
        'colmItems
        '
        Me.colmItems.Text = "Items"
        Me.colmItems.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmItems.Width = 50
        '
        'colmCategory1
        '
        Me.colmCategory1.Text = "Category 1"
        Me.colmCategory1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCategory1.Width = 76
        '
        'colmCategory2
        '
        Me.colmCategory2.Text = "Category 2"
        Me.colmCategory2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCategory2.Width = 78
        '
        'colmRentalDays
        '
        Me.colmRentalDays.Text = "Days"
        Me.colmRentalDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentalDays.Width = 53
        '
        'colmTotalPrice
        '
        Me.colmTotalPrice.Text = "TotalPrice"
        Me.colmTotalPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTotalPrice.Width = 66
        '
        'colmApplysTo
        '
        Me.colmApplysTo.Text = "Applys To"
        Me.colmApplysTo.Width = 145
        '
        'colmMon
        '
        Me.colmMon.Text = "Mon"
        Me.colmMon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmMon.Width = 38
        '
        'colmTue
        '
        Me.colmTue.Text = "Tue"
        Me.colmTue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTue.Width = 37
        '
        'colmWed
        '
        Me.colmWed.Text = "Wed"
        Me.colmWed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmWed.Width = 38
        '
        'colmThur
        '
        Me.colmThur.Text = "Thur"
        Me.colmThur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmThur.Width = 39
        '
        'colmFri
        '
        Me.colmFri.Text = "Fri"
        Me.colmFri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmFri.Width = 35
        '
        'colmSat
        '
        Me.colmSat.Text = "Sat"
        Me.colmSat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmSat.Width = 37
        '
        'colmSun
        '
        Me.colmSun.Text = "Sun"
        Me.colmSun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmSun.Width = 35
        '
        'cntxtmnuGrid
        '
        Me.cntxtmnuGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDelete, Me.mnuDeleteAll})
        '
        'mnuDelete
        '
        Me.mnuDelete.Index = 0
        Me.mnuDelete.Text = "Delete Item"
        '
        'mnuDeleteAll
        '
        Me.mnuDeleteAll.Index = 1
        Me.mnuDeleteAll.Text = "Delete All Items"
        '
        'grpPromoEditor
        '
        Me.grpPromoEditor.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.grpPromoEditor.BackColor = System.Drawing.SystemColors.Control
        Me.grpPromoEditor.Controls.Add(Me.Label7)
        Me.grpPromoEditor.Controls.Add(Me.cmbApply_To)
        Me.grpPromoEditor.Controls.Add(Me.tbxPrice)
        Me.grpPromoEditor.Controls.Add(Me.lblDays)
        Me.grpPromoEditor.Controls.Add(Me.tbxDays)
        Me.grpPromoEditor.Controls.Add(Me.lblFor)
        Me.grpPromoEditor.Controls.Add(Me.lblTotalPrice)
        Me.grpPromoEditor.Controls.Add(Me.cmdRentalCat1)
        Me.grpPromoEditor.Controls.Add(Me.tbxNoOfItems)
        Me.grpPromoEditor.Controls.Add(Me.Label2)
        Me.grpPromoEditor.Controls.Add(Me.Label5)
        Me.grpPromoEditor.Controls.Add(Me.Label1)
        Me.grpPromoEditor.Controls.Add(Me.grpDaysActive)
        Me.grpPromoEditor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPromoEditor.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPromoEditor.Location = New System.Drawing.Point(7, 6)
        Me.grpPromoEditor.Name = "grpPromoEditor"
        Me.grpPromoEditor.Size = New System.Drawing.Size(689, 120)
        Me.grpPromoEditor.TabIndex = 3
        Me.grpPromoEditor.TabStop = False
        Me.grpPromoEditor.Text = "Edit Details"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Applys to"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbApply_To
        '
        Me.cmbApply_To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApply_To.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbApply_To.Items.AddRange(New Object() {"ALL", "Contract Customers", "Non-Contract Customers"})
        Me.cmbApply_To.Location = New System.Drawing.Point(80, 88)
        Me.cmbApply_To.Name = "cmbApply_To"
        Me.cmbApply_To.Size = New System.Drawing.Size(112, 24)
        Me.cmbApply_To.TabIndex = 13
        '
        'tbxPrice
        '
        Me.tbxPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPrice.Location = New System.Drawing.Point(272, 56)
        Me.tbxPrice.Name = "tbxPrice"
        Me.tbxPrice.Size = New System.Drawing.Size(80, 23)
        Me.tbxPrice.TabIndex = 11
        Me.tbxPrice.Text = ""
        Me.tbxPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDays
        '
        Me.lblDays.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.Location = New System.Drawing.Point(320, 24)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(32, 23)
        Me.lblDays.TabIndex = 8
        Me.lblDays.Text = "days"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxDays
        '
        Me.tbxDays.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDays.Location = New System.Drawing.Point(272, 24)
        Me.tbxDays.Name = "tbxDays"
        Me.tbxDays.Size = New System.Drawing.Size(46, 20)
        Me.tbxDays.TabIndex = 10
        Me.tbxDays.Text = ""
        Me.tbxDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFor
        '
        Me.lblFor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFor.Location = New System.Drawing.Point(208, 24)
        Me.lblFor.Name = "lblFor"
        Me.lblFor.Size = New System.Drawing.Size(56, 23)
        Me.lblFor.TabIndex = 7
        Me.lblFor.Text = "For"
        Me.lblFor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalPrice
        '
        Me.lblTotalPrice.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPrice.Location = New System.Drawing.Point(208, 56)
        Me.lblTotalPrice.Name = "lblTotalPrice"
        Me.lblTotalPrice.Size = New System.Drawing.Size(61, 23)
        Me.lblTotalPrice.TabIndex = 9
        Me.lblTotalPrice.Text = "Total Price"
        Me.lblTotalPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdRentalCat1
        '
        Me.cmdRentalCat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdRentalCat1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentalCat1.Location = New System.Drawing.Point(80, 56)
        Me.cmdRentalCat1.Name = "cmdRentalCat1"
        Me.cmdRentalCat1.Size = New System.Drawing.Size(112, 24)
        Me.cmdRentalCat1.TabIndex = 6
        '
        'tbxNoOfItems
        '
        Me.tbxNoOfItems.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNoOfItems.Location = New System.Drawing.Point(80, 24)
        Me.tbxNoOfItems.Name = "tbxNoOfItems"
        Me.tbxNoOfItems.Size = New System.Drawing.Size(80, 20)
        Me.tbxNoOfItems.TabIndex = 5
        Me.tbxNoOfItems.Text = ""
        Me.tbxNoOfItems.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Items from"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(160, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Items"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Rent"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpDaysActive
        '
        Me.grpDaysActive.BackColor = System.Drawing.SystemColors.Control
        Me.grpDaysActive.ContextMenu = Me.cntxtmnuDaysActive
        Me.grpDaysActive.Controls.Add(Me.chbMon)
        Me.grpDaysActive.Controls.Add(Me.chbTue)
        Me.grpDaysActive.Controls.Add(Me.chbWed)
        Me.grpDaysActive.Controls.Add(Me.chbThur)
        Me.grpDaysActive.Controls.Add(Me.chbFri)
        Me.grpDaysActive.Controls.Add(Me.chbSat)
        Me.grpDaysActive.Controls.Add(Me.chbSun)
        Me.grpDaysActive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDaysActive.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDaysActive.Location = New System.Drawing.Point(368, 16)
        Me.grpDaysActive.Name = "grpDaysActive"
        Me.grpDaysActive.Size = New System.Drawing.Size(312, 80)
        Me.grpDaysActive.TabIndex = 4
        Me.grpDaysActive.TabStop = False
        Me.grpDaysActive.Text = "Days Active"
        '
        'cntxtmnuDaysActive
        '
        Me.cntxtmnuDaysActive.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectAll, Me.mnuUnSelectAll})
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Index = 0
        Me.mnuSelectAll.Text = "Select All"
        '
        'mnuUnSelectAll
        '
        Me.mnuUnSelectAll.Index = 1
        Me.mnuUnSelectAll.Text = "Un-Select All"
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
        Me.chbTue.Location = New System.Drawing.Point(80, 24)
        Me.chbTue.Name = "chbTue"
        Me.chbTue.Size = New System.Drawing.Size(72, 24)
        Me.chbTue.TabIndex = 1
        Me.chbTue.Text = "Tuesday"
        '
        'chbWed
        '
        Me.chbWed.BackColor = System.Drawing.Color.Transparent
        Me.chbWed.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbWed.Location = New System.Drawing.Point(152, 24)
        Me.chbWed.Name = "chbWed"
        Me.chbWed.Size = New System.Drawing.Size(80, 24)
        Me.chbWed.TabIndex = 2
        Me.chbWed.Text = "Wednesday"
        '
        'chbThur
        '
        Me.chbThur.BackColor = System.Drawing.Color.Transparent
        Me.chbThur.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbThur.Location = New System.Drawing.Point(232, 24)
        Me.chbThur.Name = "chbThur"
        Me.chbThur.Size = New System.Drawing.Size(72, 24)
        Me.chbThur.TabIndex = 3
        Me.chbThur.Text = "Thursday"
        '
        'chbFri
        '
        Me.chbFri.BackColor = System.Drawing.Color.Transparent
        Me.chbFri.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFri.Location = New System.Drawing.Point(16, 48)
        Me.chbFri.Name = "chbFri"
        Me.chbFri.Size = New System.Drawing.Size(56, 24)
        Me.chbFri.TabIndex = 4
        Me.chbFri.Text = "Friday"
        '
        'chbSat
        '
        Me.chbSat.BackColor = System.Drawing.Color.Transparent
        Me.chbSat.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSat.Location = New System.Drawing.Point(80, 48)
        Me.chbSat.Name = "chbSat"
        Me.chbSat.Size = New System.Drawing.Size(72, 24)
        Me.chbSat.TabIndex = 5
        Me.chbSat.Text = "Saturday"
        '
        'chbSun
        '
        Me.chbSun.BackColor = System.Drawing.Color.Transparent
        Me.chbSun.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSun.Location = New System.Drawing.Point(152, 48)
        Me.chbSun.Name = "chbSun"
        Me.chbSun.Size = New System.Drawing.Size(64, 24)
        Me.chbSun.TabIndex = 6
        Me.chbSun.Text = "Sunday"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpPromoEditor)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 217)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(864, 163)
        Me.BlendPanel1.TabIndex = 4
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmPromotions_EditRentalPromo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(864, 379)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.lstviewPromoViewer)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_New_Rental_Promo.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPromotions_EditRentalPromo"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View / Edit Rental Promotions"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPromoEditor.ResumeLayout(False)
        Me.grpDaysActive.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
