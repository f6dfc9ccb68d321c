Partial Class frmRentals_Edit_Rental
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
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdCancel2 As NETXP.Controls.XPButton
    Friend WithEvents cmdSave2 As NETXP.Controls.XPButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CommandBarSeparatorItem4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdMapCover As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents OpenFileTrailer As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddCover As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMapTrailer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPlayTrailer As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdEdit As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxReleaseYear As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxRuntime As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxTrailerPath As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbItemCategory As System.Windows.Forms.ComboBox
    Friend WithEvents tbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents lstViewActors As System.Windows.Forms.ListView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbGenre As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdRemoveActor As NETXP.Controls.XPButton
    Friend WithEvents tbxDirector As System.Windows.Forms.TextBox
    Friend WithEvents cmdAddActor As NETXP.Controls.XPButton
    Friend WithEvents tbxActor As System.Windows.Forms.TextBox
    Friend WithEvents colmActor As System.Windows.Forms.ColumnHeader
    Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Public WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblPhotoPath As System.Windows.Forms.Label
    Friend WithEvents XpGroupBox4 As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdSynopsis As VbPowerPack.ImageButton
    Friend WithEvents tbxSynopsis As System.Windows.Forms.TextBox
    Friend WithEvents XpGroupBox3 As NETXP.Controls.XPGroupBox
    Friend WithEvents lstviewRentalItems As System.Windows.Forms.ListView
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbxCostPrice As System.Windows.Forms.TextBox
    Friend WithEvents tbxTotalIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTotalIncom As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdMapTrailer As VbPowerPack.ImageButton
    Friend WithEvents cmdAdd As VbPowerPack.ImageButton
    Friend WithEvents cmdRemove As VbPowerPack.ImageButton
    Friend WithEvents cmdPlayTrailer As VbPowerPack.ImageButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_Edit_Rental))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdEdit = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdMapCover = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.XpGroupBox3 = New NETXP.Controls.XPGroupBox
        Me.cmdAdd = New VbPowerPack.ImageButton
        Me.lstviewRentalItems = New System.Windows.Forms.ListView
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmType = New System.Windows.Forms.ColumnHeader
        Me.colmPrice = New System.Windows.Forms.ColumnHeader
        Me.colmTotalIncom = New System.Windows.Forms.ColumnHeader
        Me.colmTagNo = New System.Windows.Forms.ColumnHeader
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbxTagNo = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbxCostPrice = New System.Windows.Forms.TextBox
        Me.tbxTotalIncome = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdRemove = New VbPowerPack.ImageButton
        Me.XpGroupBox4 = New NETXP.Controls.XPGroupBox
        Me.cmdSynopsis = New VbPowerPack.ImageButton
        Me.tbxSynopsis = New System.Windows.Forms.TextBox
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.lblPhotoPath = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.cmdMapTrailer = New VbPowerPack.ImageButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxReleaseYear = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbxRuntime = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxTrailerPath = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbItemCategory = New System.Windows.Forms.ComboBox
        Me.tbxTitle = New System.Windows.Forms.TextBox
        Me.lstViewActors = New System.Windows.Forms.ListView
        Me.colmActor = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbGenre = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdRemoveActor = New NETXP.Controls.XPButton
        Me.tbxDirector = New System.Windows.Forms.TextBox
        Me.cmdAddActor = New NETXP.Controls.XPButton
        Me.tbxActor = New System.Windows.Forms.TextBox
        Me.cmdPlayTrailer = New VbPowerPack.ImageButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuAddCover = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuMapTrailer = New System.Windows.Forms.MenuItem
        Me.mnuPlayTrailer = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmdCancel2 = New NETXP.Controls.XPButton
        Me.cmdSave2 = New NETXP.Controls.XPButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileTrailer = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel2.SuspendLayout()
        Me.XpGroupBox3.SuspendLayout()
        Me.XpGroupBox4.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem1, Me.cmdEdit, Me.CommandBarSeparatorItem2, Me.cmdSave, Me.CommandBarSeparatorItem3, Me.cmdMapCover, Me.CommandBarSeparatorItem4})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(722, 39)
        Me.CommandBar1.TabIndex = 1
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 15
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Close"
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"), System.Drawing.Image)
        Me.cmdEdit.PadHorizontal = 25
        Me.cmdEdit.ShowText = True
        Me.cmdEdit.Text = "Edit"
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 20
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdMapCover
        '
        Me.cmdMapCover.Enabled = False
        Me.cmdMapCover.Image = CType(resources.GetObject("cmdMapCover.Image"), System.Drawing.Image)
        Me.cmdMapCover.ShowText = True
        Me.cmdMapCover.Text = "Add Cover"
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox3)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox4)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(722, 441)
        Me.BlendPanel2.TabIndex = 0
        '
        'XpGroupBox3
        '
        Me.XpGroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox3.Controls.Add(Me.cmdAdd)
        Me.XpGroupBox3.Controls.Add(Me.lstviewRentalItems)
        Me.XpGroupBox3.Controls.Add(Me.cmbType)
        Me.XpGroupBox3.Controls.Add(Me.Label8)
        Me.XpGroupBox3.Controls.Add(Me.Label11)
        Me.XpGroupBox3.Controls.Add(Me.tbxTagNo)
        Me.XpGroupBox3.Controls.Add(Me.Label12)
        Me.XpGroupBox3.Controls.Add(Me.tbxCostPrice)
        Me.XpGroupBox3.Controls.Add(Me.tbxTotalIncome)
        Me.XpGroupBox3.Controls.Add(Me.Label7)
        Me.XpGroupBox3.Controls.Add(Me.cmdRemove)
        Me.XpGroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox3.Location = New System.Drawing.Point(8, 280)
        Me.XpGroupBox3.Name = "XpGroupBox3"
        Me.XpGroupBox3.Size = New System.Drawing.Size(704, 152)
        Me.XpGroupBox3.TabIndex = 2
        Me.XpGroupBox3.TabStop = False
        Me.XpGroupBox3.Text = "Items"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAdd.DisabledImage = CType(resources.GetObject("cmdAdd.DisabledImage"), System.Drawing.Image)
        Me.cmdAdd.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.Black
        Me.cmdAdd.HoverImage = CType(resources.GetObject("cmdAdd.HoverImage"), System.Drawing.Image)
        Me.cmdAdd.Location = New System.Drawing.Point(224, 24)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.NormalImage = CType(resources.GetObject("cmdAdd.NormalImage"), System.Drawing.Image)
        Me.cmdAdd.PressedImage = CType(resources.GetObject("cmdAdd.PressedImage"), System.Drawing.Image)
        Me.cmdAdd.Size = New System.Drawing.Size(48, 24)
        Me.cmdAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.Strech
        Me.cmdAdd.TabIndex = 4
        Me.cmdAdd.Text = "+"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstviewRentalItems
        '
        Me.lstviewRentalItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmTitle, Me.colmType, Me.colmPrice, Me.colmTotalIncom, Me.colmTagNo})
        Me.lstviewRentalItems.Enabled = False
        Me.lstviewRentalItems.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewRentalItems.FullRowSelect = True
        Me.lstviewRentalItems.GridLines = True
        Me.lstviewRentalItems.LargeImageList = Me.imgList_Icons
        Me.lstviewRentalItems.Location = New System.Drawing.Point(280, 24)
        Me.lstviewRentalItems.Name = "lstviewRentalItems"
        Me.lstviewRentalItems.Size = New System.Drawing.Size(416, 120)
        Me.lstviewRentalItems.SmallImageList = Me.imgList_Icons
        Me.lstviewRentalItems.StateImageList = Me.imgList_Icons
        Me.lstviewRentalItems.TabIndex = 6
        Me.lstviewRentalItems.View = System.Windows.Forms.View.Details
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 116
        '
        'colmType
        '
        Me.colmType.Text = "Type"
        Me.colmType.Width = 69
        '
        'colmPrice
        '
        Me.colmPrice.Text = "Cost Price"
        Me.colmPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmPrice.Width = 67
        '
        'colmTotalIncom
        '
        Me.colmTotalIncom.Text = "Total Income"
        Me.colmTotalIncom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTotalIncom.Width = 79
        '
        'colmTagNo
        '
        Me.colmTagNo.Text = "Tag Number"
        Me.colmTagNo.Width = 74
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Enabled = False
        Me.cmbType.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.Items.AddRange(New Object() {"DVD", "VHS", "PS3 game", "PS3 Console", "PS2 game", "PS2 Console", "PS1 game", "PS1 Console", "UMD", "DVD Player", "VHS Machine", "TV"})
        Me.cmbType.Location = New System.Drawing.Point(96, 24)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(96, 26)
        Me.cmbType.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Rental Type"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(16, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Tag Number"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Enabled = False
        Me.tbxTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTagNo.Location = New System.Drawing.Point(96, 120)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.Size = New System.Drawing.Size(72, 23)
        Me.tbxTagNo.TabIndex = 3
        Me.tbxTagNo.Text = ""
        Me.tbxTagNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(16, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 23)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Cost Price"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCostPrice
        '
        Me.tbxCostPrice.Enabled = False
        Me.tbxCostPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCostPrice.Location = New System.Drawing.Point(96, 56)
        Me.tbxCostPrice.Name = "tbxCostPrice"
        Me.tbxCostPrice.Size = New System.Drawing.Size(72, 23)
        Me.tbxCostPrice.TabIndex = 1
        Me.tbxCostPrice.Text = ""
        Me.tbxCostPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbxTotalIncome
        '
        Me.tbxTotalIncome.Enabled = False
        Me.tbxTotalIncome.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTotalIncome.Location = New System.Drawing.Point(96, 88)
        Me.tbxTotalIncome.Name = "tbxTotalIncome"
        Me.tbxTotalIncome.Size = New System.Drawing.Size(72, 23)
        Me.tbxTotalIncome.TabIndex = 2
        Me.tbxTotalIncome.Text = ""
        Me.tbxTotalIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Total Income"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdRemove
        '
        Me.cmdRemove.BackColor = System.Drawing.Color.Transparent
        Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRemove.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRemove.DisabledImage = CType(resources.GetObject("cmdRemove.DisabledImage"), System.Drawing.Image)
        Me.cmdRemove.Font = New System.Drawing.Font("Trebuchet MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.ForeColor = System.Drawing.Color.Black
        Me.cmdRemove.HoverImage = CType(resources.GetObject("cmdRemove.HoverImage"), System.Drawing.Image)
        Me.cmdRemove.Location = New System.Drawing.Point(224, 64)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.NormalImage = CType(resources.GetObject("cmdRemove.NormalImage"), System.Drawing.Image)
        Me.cmdRemove.PressedImage = CType(resources.GetObject("cmdRemove.PressedImage"), System.Drawing.Image)
        Me.cmdRemove.Size = New System.Drawing.Size(48, 24)
        Me.cmdRemove.SizeMode = VbPowerPack.ImageButtonSizeMode.Strech
        Me.cmdRemove.TabIndex = 5
        Me.cmdRemove.Text = "-"
        Me.cmdRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XpGroupBox4
        '
        Me.XpGroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox4.Controls.Add(Me.cmdSynopsis)
        Me.XpGroupBox4.Controls.Add(Me.tbxSynopsis)
        Me.XpGroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox4.Location = New System.Drawing.Point(8, 216)
        Me.XpGroupBox4.Name = "XpGroupBox4"
        Me.XpGroupBox4.Size = New System.Drawing.Size(536, 56)
        Me.XpGroupBox4.TabIndex = 1
        Me.XpGroupBox4.TabStop = False
        Me.XpGroupBox4.Text = "Synopsis"
        '
        'cmdSynopsis
        '
        Me.cmdSynopsis.BackColor = System.Drawing.Color.Transparent
        Me.cmdSynopsis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSynopsis.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSynopsis.Enabled = False
        Me.cmdSynopsis.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSynopsis.Location = New System.Drawing.Point(496, 16)
        Me.cmdSynopsis.Name = "cmdSynopsis"
        Me.cmdSynopsis.NormalImage = CType(resources.GetObject("cmdSynopsis.NormalImage"), System.Drawing.Image)
        Me.cmdSynopsis.Size = New System.Drawing.Size(40, 32)
        Me.cmdSynopsis.SizeMode = VbPowerPack.ImageButtonSizeMode.Strech
        Me.cmdSynopsis.TabIndex = 1
        Me.cmdSynopsis.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdSynopsis, "Browse system for synopsis")
        '
        'tbxSynopsis
        '
        Me.tbxSynopsis.Enabled = False
        Me.tbxSynopsis.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSynopsis.Location = New System.Drawing.Point(8, 16)
        Me.tbxSynopsis.Name = "tbxSynopsis"
        Me.tbxSynopsis.Size = New System.Drawing.Size(480, 20)
        Me.tbxSynopsis.TabIndex = 0
        Me.tbxSynopsis.Text = ""
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox2.Controls.Add(Me.lblPhotoPath)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.Location = New System.Drawing.Point(552, 8)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(160, 200)
        Me.XpGroupBox2.TabIndex = 19
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Cover"
        '
        'picCustPhoto
        '
        Me.picCustPhoto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Location = New System.Drawing.Point(8, 19)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(136, 133)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'lblPhotoPath
        '
        Me.lblPhotoPath.Font = New System.Drawing.Font("Forte", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhotoPath.ForeColor = System.Drawing.Color.Gray
        Me.lblPhotoPath.Location = New System.Drawing.Point(8, 160)
        Me.lblPhotoPath.Name = "lblPhotoPath"
        Me.lblPhotoPath.Size = New System.Drawing.Size(144, 24)
        Me.lblPhotoPath.TabIndex = 2
        Me.lblPhotoPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.cmdMapTrailer)
        Me.XpGroupBox1.Controls.Add(Me.Label2)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.tbxReleaseYear)
        Me.XpGroupBox1.Controls.Add(Me.Label15)
        Me.XpGroupBox1.Controls.Add(Me.Label6)
        Me.XpGroupBox1.Controls.Add(Me.tbxRuntime)
        Me.XpGroupBox1.Controls.Add(Me.Label9)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.tbxTrailerPath)
        Me.XpGroupBox1.Controls.Add(Me.Label14)
        Me.XpGroupBox1.Controls.Add(Me.Label17)
        Me.XpGroupBox1.Controls.Add(Me.cmbItemCategory)
        Me.XpGroupBox1.Controls.Add(Me.tbxTitle)
        Me.XpGroupBox1.Controls.Add(Me.lstViewActors)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.cmbGenre)
        Me.XpGroupBox1.Controls.Add(Me.Label10)
        Me.XpGroupBox1.Controls.Add(Me.cmdRemoveActor)
        Me.XpGroupBox1.Controls.Add(Me.tbxDirector)
        Me.XpGroupBox1.Controls.Add(Me.cmdAddActor)
        Me.XpGroupBox1.Controls.Add(Me.tbxActor)
        Me.XpGroupBox1.Controls.Add(Me.cmdPlayTrailer)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(536, 200)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Item Information"
        '
        'cmdMapTrailer
        '
        Me.cmdMapTrailer.BackColor = System.Drawing.Color.Transparent
        Me.cmdMapTrailer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMapTrailer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdMapTrailer.Location = New System.Drawing.Point(272, 120)
        Me.cmdMapTrailer.Name = "cmdMapTrailer"
        Me.cmdMapTrailer.NormalImage = CType(resources.GetObject("cmdMapTrailer.NormalImage"), System.Drawing.Image)
        Me.cmdMapTrailer.Size = New System.Drawing.Size(64, 56)
        Me.cmdMapTrailer.SizeMode = VbPowerPack.ImageButtonSizeMode.Strech
        Me.cmdMapTrailer.TabIndex = 11
        Me.cmdMapTrailer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdMapTrailer, "Browse system for trailer")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Category"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(168, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Release Year"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxReleaseYear
        '
        Me.tbxReleaseYear.Enabled = False
        Me.tbxReleaseYear.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxReleaseYear.Location = New System.Drawing.Point(224, 96)
        Me.tbxReleaseYear.Name = "tbxReleaseYear"
        Me.tbxReleaseYear.Size = New System.Drawing.Size(40, 20)
        Me.tbxReleaseYear.TabIndex = 3
        Me.tbxReleaseYear.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 23)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Map Trailer"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Runtime"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxRuntime
        '
        Me.tbxRuntime.Enabled = False
        Me.tbxRuntime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRuntime.Location = New System.Drawing.Point(80, 96)
        Me.tbxRuntime.Name = "tbxRuntime"
        Me.tbxRuntime.Size = New System.Drawing.Size(40, 20)
        Me.tbxRuntime.TabIndex = 2
        Me.tbxRuntime.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Location = New System.Drawing.Point(264, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Title"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTrailerPath
        '
        Me.tbxTrailerPath.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTrailerPath.Location = New System.Drawing.Point(80, 128)
        Me.tbxTrailerPath.Name = "tbxTrailerPath"
        Me.tbxTrailerPath.ReadOnly = True
        Me.tbxTrailerPath.Size = New System.Drawing.Size(184, 20)
        Me.tbxTrailerPath.TabIndex = 11
        Me.tbxTrailerPath.TabStop = False
        Me.tbxTrailerPath.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Location = New System.Drawing.Point(128, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Min"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(264, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "*"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbItemCategory
        '
        Me.cmbItemCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemCategory.Enabled = False
        Me.cmbItemCategory.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbItemCategory.Location = New System.Drawing.Point(80, 56)
        Me.cmbItemCategory.Name = "cmbItemCategory"
        Me.cmbItemCategory.Size = New System.Drawing.Size(184, 24)
        Me.cmbItemCategory.TabIndex = 1
        '
        'tbxTitle
        '
        Me.tbxTitle.Enabled = False
        Me.tbxTitle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTitle.Location = New System.Drawing.Point(80, 24)
        Me.tbxTitle.Name = "tbxTitle"
        Me.tbxTitle.Size = New System.Drawing.Size(184, 20)
        Me.tbxTitle.TabIndex = 0
        Me.tbxTitle.Text = ""
        '
        'lstViewActors
        '
        Me.lstViewActors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmActor})
        Me.lstViewActors.Enabled = False
        Me.lstViewActors.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstViewActors.FullRowSelect = True
        Me.lstViewActors.GridLines = True
        Me.lstViewActors.Location = New System.Drawing.Point(352, 120)
        Me.lstViewActors.Name = "lstViewActors"
        Me.lstViewActors.Size = New System.Drawing.Size(136, 72)
        Me.lstViewActors.TabIndex = 7
        Me.lstViewActors.TabStop = False
        Me.lstViewActors.View = System.Windows.Forms.View.Details
        '
        'colmActor
        '
        Me.colmActor.Text = "Actor"
        Me.colmActor.Width = 120
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(288, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Director"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(288, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Genre"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGenre
        '
        Me.cmbGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGenre.Enabled = False
        Me.cmbGenre.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGenre.Items.AddRange(New Object() {"Comedy", "Action", "Thriller", "Adult", "Drama", "Romance", "Animation", "Adventure", "Documetry", "Musical"})
        Me.cmbGenre.Location = New System.Drawing.Point(352, 56)
        Me.cmbGenre.Name = "cmbGenre"
        Me.cmbGenre.Size = New System.Drawing.Size(136, 24)
        Me.cmbGenre.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(288, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 23)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Add Actors"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdRemoveActor
        '
        Me.cmdRemoveActor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRemoveActor.Enabled = False
        Me.cmdRemoveActor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRemoveActor.Image = CType(resources.GetObject("cmdRemoveActor.Image"), System.Drawing.Image)
        Me.cmdRemoveActor.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdRemoveActor.Location = New System.Drawing.Point(496, 88)
        Me.cmdRemoveActor.Name = "cmdRemoveActor"
        Me.cmdRemoveActor.Size = New System.Drawing.Size(32, 23)
        Me.cmdRemoveActor.TabIndex = 8
        '
        'tbxDirector
        '
        Me.tbxDirector.Enabled = False
        Me.tbxDirector.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDirector.Location = New System.Drawing.Point(352, 24)
        Me.tbxDirector.Name = "tbxDirector"
        Me.tbxDirector.Size = New System.Drawing.Size(136, 20)
        Me.tbxDirector.TabIndex = 4
        Me.tbxDirector.Text = ""
        '
        'cmdAddActor
        '
        Me.cmdAddActor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAddActor.Enabled = False
        Me.cmdAddActor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddActor.Image = CType(resources.GetObject("cmdAddActor.Image"), System.Drawing.Image)
        Me.cmdAddActor.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdAddActor.Location = New System.Drawing.Point(496, 120)
        Me.cmdAddActor.Name = "cmdAddActor"
        Me.cmdAddActor.Size = New System.Drawing.Size(32, 23)
        Me.cmdAddActor.TabIndex = 9
        '
        'tbxActor
        '
        Me.tbxActor.Enabled = False
        Me.tbxActor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxActor.Location = New System.Drawing.Point(352, 88)
        Me.tbxActor.Name = "tbxActor"
        Me.tbxActor.Size = New System.Drawing.Size(136, 20)
        Me.tbxActor.TabIndex = 6
        Me.tbxActor.Text = ""
        '
        'cmdPlayTrailer
        '
        Me.cmdPlayTrailer.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlayTrailer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPlayTrailer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdPlayTrailer.DisabledImage = CType(resources.GetObject("cmdPlayTrailer.DisabledImage"), System.Drawing.Image)
        Me.cmdPlayTrailer.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlayTrailer.ForeColor = System.Drawing.Color.Black
        Me.cmdPlayTrailer.HoverImage = CType(resources.GetObject("cmdPlayTrailer.HoverImage"), System.Drawing.Image)
        Me.cmdPlayTrailer.Location = New System.Drawing.Point(208, 160)
        Me.cmdPlayTrailer.Name = "cmdPlayTrailer"
        Me.cmdPlayTrailer.NormalImage = CType(resources.GetObject("cmdPlayTrailer.NormalImage"), System.Drawing.Image)
        Me.cmdPlayTrailer.PressedImage = CType(resources.GetObject("cmdPlayTrailer.PressedImage"), System.Drawing.Image)
        Me.cmdPlayTrailer.Size = New System.Drawing.Size(56, 32)
        Me.cmdPlayTrailer.SizeMode = VbPowerPack.ImageButtonSizeMode.Strech
        Me.cmdPlayTrailer.TabIndex = 10
        Me.cmdPlayTrailer.Text = "Play"
        Me.cmdPlayTrailer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSave, Me.MenuItem3, Me.mnuAddCover, Me.MenuItem2, Me.mnuMapTrailer, Me.mnuPlayTrailer, Me.MenuItem1})
        '
        'mnuSave
        '
        Me.mnuSave.Index = 0
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.Text = "Save"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'mnuAddCover
        '
        Me.mnuAddCover.Index = 2
        Me.mnuAddCover.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.mnuAddCover.Text = "Add Cover"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Text = "-"
        '
        'mnuMapTrailer
        '
        Me.mnuMapTrailer.Index = 4
        Me.mnuMapTrailer.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.mnuMapTrailer.Text = "Map Trailer"
        '
        'mnuPlayTrailer
        '
        Me.mnuPlayTrailer.Index = 5
        Me.mnuPlayTrailer.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuPlayTrailer.Text = "Play Trailer"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 6
        Me.MenuItem1.Text = "-"
        '
        'cmdCancel2
        '
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel2.Location = New System.Drawing.Point(736, 192)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.TabIndex = 8
        Me.cmdCancel2.Text = "Cancel"
        '
        'cmdSave2
        '
        Me.cmdSave2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave2.Location = New System.Drawing.Point(736, 224)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.TabIndex = 8
        Me.cmdSave2.Text = "Save"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky\Photos\Covers"
        Me.OpenFileDialog1.Title = "Open Cover Picture"
        '
        'OpenFileTrailer
        '
        Me.OpenFileTrailer.InitialDirectory = "C:\"
        Me.OpenFileTrailer.Title = "Open Trailer"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_Edit_Rental
        '
        Me.AcceptButton = Me.cmdSave2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(722, 480)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.cmdCancel2)
        Me.Controls.Add(Me.BlendPanel2)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.cmdSave2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_View_Edit_Rental_Item.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRentals_Edit_Rental"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Rental Item"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel2.ResumeLayout(False)
        Me.XpGroupBox3.ResumeLayout(False)
        Me.XpGroupBox4.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
