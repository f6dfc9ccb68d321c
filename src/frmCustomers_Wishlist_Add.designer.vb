<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCustomers_Wishlist_Add
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdnew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblCellNumber As System.Windows.Forms.Label
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdAddItem As NETXP.Controls.XPButton
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdAddItem2 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdCancel2 As NETXP.Controls.XPButton
    Friend WithEvents cntxtMnuGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuRemoveItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddItem As System.Windows.Forms.MenuItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents colmRentalNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstviewWishlist As System.Windows.Forms.ListView
    Friend WithEvents cmdAddFromRentals As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAddFromComingSoon As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomers_Wishlist_Add))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSurname = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblIDNumber = New System.Windows.Forms.Label
        Me.lblCellNumber = New System.Windows.Forms.Label
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddItem2 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdAddFromRentals = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdAddFromComingSoon = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdnew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.lstviewWishlist = New System.Windows.Forms.ListView
        Me.colmItemType = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmRentalNo = New System.Windows.Forms.ColumnHeader
        Me.cntxtMnuGrid = New System.Windows.Forms.ContextMenu
        Me.mnuAddItem = New System.Windows.Forms.MenuItem
        Me.mnuRemoveItem = New System.Windows.Forms.MenuItem
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdAddItem = New NETXP.Controls.XPButton
        Me.cmdCancel2 = New NETXP.Controls.XPButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.CommandBar1)
        Me.BlendPanel1.Controls.Add(Me.lstviewWishlist)
        Me.BlendPanel1.Controls.Add(Me.cmdAddItem)
        Me.BlendPanel1.Controls.Add(Me.cmdCancel2)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(346, 360)
        Me.BlendPanel1.TabIndex = 0
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.Label12)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.lblSurname)
        Me.XpGroupBox1.Controls.Add(Me.lblName)
        Me.XpGroupBox1.Controls.Add(Me.lblAddress)
        Me.XpGroupBox1.Controls.Add(Me.lblIDNumber)
        Me.XpGroupBox1.Controls.Add(Me.lblCellNumber)
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.ForeColor = System.Drawing.Color.Black
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 48)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(328, 192)
        Me.XpGroupBox1.TabIndex = 3
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Customer"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 23)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Cell Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ID Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Surname"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSurname
        '
        Me.lblSurname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurname.Location = New System.Drawing.Point(80, 56)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(112, 23)
        Me.lblSurname.TabIndex = 2
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(80, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(112, 23)
        Me.lblName.TabIndex = 1
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddress.Location = New System.Drawing.Point(80, 152)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(240, 32)
        Me.lblAddress.TabIndex = 2
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.Location = New System.Drawing.Point(80, 88)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(112, 23)
        Me.lblIDNumber.TabIndex = 1
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNumber
        '
        Me.lblCellNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNumber.Location = New System.Drawing.Point(80, 120)
        Me.lblCellNumber.Name = "lblCellNumber"
        Me.lblCellNumber.Size = New System.Drawing.Size(112, 23)
        Me.lblCellNumber.TabIndex = 1
        Me.lblCellNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(200, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(120, 120)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.cmdSep1, Me.cmdAddItem2, Me.cmdSep4, Me.cmdSave, Me.cmdSep3, Me.cmdnew})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(346, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Close"
        '
        'cmdSep1
        '
        '
        'cmdAddItem2
        '
        Me.cmdAddItem2.Image = CType(resources.GetObject("cmdAddItem2.Image"), System.Drawing.Image)
        Me.cmdAddItem2.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdAddFromRentals, Me.cmdAddFromComingSoon})
        Me.cmdAddItem2.ShowText = True
        Me.cmdAddItem2.Style = NETXP.Controls.Bars.ButtonItemStyle.DropDown
        Me.cmdAddItem2.Text = "Add Items"
        '
        'cmdAddFromRentals
        '
        Me.cmdAddFromRentals.ShowText = True
        Me.cmdAddFromRentals.Text = "From Rentals"
        '
        'cmdAddFromComingSoon
        '
        Me.cmdAddFromComingSoon.ShowText = True
        Me.cmdAddFromComingSoon.Text = "From ""Coming Soon"" List"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdnew
        '
        Me.cmdnew.Enabled = False
        Me.cmdnew.PadHorizontal = 10
        Me.cmdnew.ShowText = True
        Me.cmdnew.Text = "New"
        '
        'lstviewWishlist
        '
        Me.lstviewWishlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTitle, Me.colmRentalNo})
        Me.lstviewWishlist.ContextMenu = Me.cntxtMnuGrid
        Me.lstviewWishlist.FullRowSelect = True
        Me.lstviewWishlist.GridLines = True
        Me.lstviewWishlist.LargeImageList = Me.imgList_Icons
        Me.lstviewWishlist.Location = New System.Drawing.Point(0, 248)
        Me.lstviewWishlist.Name = "lstviewWishlist"
        Me.lstviewWishlist.Size = New System.Drawing.Size(344, 112)
        Me.lstviewWishlist.SmallImageList = Me.imgList_Icons
        Me.lstviewWishlist.StateImageList = Me.imgList_Icons
        Me.lstviewWishlist.TabIndex = 1
        Me.lstviewWishlist.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 82
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 181
        '
        'colmRentalNo
        '
        Me.colmRentalNo.Text = "Rental No#"
        Me.colmRentalNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentalNo.Width = 76
        '
        'cntxtMnuGrid
        '
        Me.cntxtMnuGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddItem, Me.mnuRemoveItem})
        '
        'mnuAddItem
        '
        Me.mnuAddItem.Index = 0
        Me.mnuAddItem.Text = "Add Item"
        '
        'mnuRemoveItem
        '
        Me.mnuRemoveItem.Index = 1
        Me.mnuRemoveItem.Text = "Remove Item"
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdAddItem
        '
        Me.cmdAddItem.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAddItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddItem.ImageIndex = 1
        Me.cmdAddItem.ImageList = Me.imgList_Icons
        Me.cmdAddItem.Location = New System.Drawing.Point(728, 40)
        Me.cmdAddItem.Name = "cmdAddItem"
        Me.cmdAddItem.Size = New System.Drawing.Size(56, 23)
        Me.cmdAddItem.TabIndex = 16
        Me.cmdAddItem.Text = "Add Rentals"
        '
        'cmdCancel2
        '
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel2.ImageIndex = 1
        Me.cmdCancel2.ImageList = Me.imgList_Icons
        Me.cmdCancel2.Location = New System.Drawing.Point(728, 72)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.Size = New System.Drawing.Size(56, 23)
        Me.cmdCancel2.TabIndex = 16
        Me.cmdCancel2.Text = "Close"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomers_Wishlist_Add
        '
        Me.AcceptButton = Me.cmdAddItem
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(346, 360)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Add_Wishlist_Item.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCustomers_Wishlist_Add"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Wish list"
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
