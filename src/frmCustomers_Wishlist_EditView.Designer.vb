<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomers_Wishlist_EditView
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
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents lblCellNumber As System.Windows.Forms.Label
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lstviewWishlist As System.Windows.Forms.ListView
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalAvailability As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cmdDelete As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdRefresh As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdAddItems As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomers_Wishlist_EditView))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRefresh = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddItems = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdDelete = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.lstviewWishlist = New System.Windows.Forms.ListView
        Me.colmItemType = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmRentalNo = New System.Windows.Forms.ColumnHeader
        Me.colmRentalAvailability = New System.Windows.Forms.ColumnHeader
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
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
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdRefresh, Me.cmdSep2, Me.cmdAddItems, Me.cmdSep3, Me.cmdDelete, Me.cmdSep4})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(576, 39)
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
        'cmdRefresh
        '
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.PadHorizontal = 10
        Me.cmdRefresh.ShowText = True
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmdAddItems
        '
        Me.cmdAddItems.Image = CType(resources.GetObject("cmdAddItems.Image"), System.Drawing.Image)
        Me.cmdAddItems.PadHorizontal = 10
        Me.cmdAddItems.ShowText = True
        Me.cmdAddItems.Text = "Add Items"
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
        Me.BlendPanel1.Controls.Add(Me.lstviewWishlist)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(576, 415)
        Me.BlendPanel1.TabIndex = 3
        '
        'lstviewWishlist
        '
        Me.lstviewWishlist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstviewWishlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTitle, Me.colmRentalNo, Me.colmRentalAvailability})
        Me.lstviewWishlist.FullRowSelect = True
        Me.lstviewWishlist.GridLines = True
        Me.lstviewWishlist.LargeImageList = Me.imgList_Icons
        Me.lstviewWishlist.Location = New System.Drawing.Point(0, 208)
        Me.lstviewWishlist.Name = "lstviewWishlist"
        Me.lstviewWishlist.Size = New System.Drawing.Size(576, 208)
        Me.lstviewWishlist.SmallImageList = Me.imgList_Icons
        Me.lstviewWishlist.StateImageList = Me.imgList_Icons
        Me.lstviewWishlist.TabIndex = 5
        Me.lstviewWishlist.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 111
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 230
        '
        'colmRentalNo
        '
        Me.colmRentalNo.Text = "Rental No#"
        Me.colmRentalNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentalNo.Width = 89
        '
        'colmRentalAvailability
        '
        Me.colmRentalAvailability.Text = "Rental Availability"
        Me.colmRentalAvailability.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentalAvailability.Width = 123
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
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
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(552, 192)
        Me.XpGroupBox1.TabIndex = 4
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
        Me.lblSurname.Size = New System.Drawing.Size(128, 23)
        Me.lblSurname.TabIndex = 2
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(80, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(128, 23)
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
        Me.lblAddress.Size = New System.Drawing.Size(280, 32)
        Me.lblAddress.TabIndex = 2
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.Location = New System.Drawing.Point(80, 88)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(128, 23)
        Me.lblIDNumber.TabIndex = 1
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNumber
        '
        Me.lblCellNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNumber.Location = New System.Drawing.Point(80, 120)
        Me.lblCellNumber.Name = "lblCellNumber"
        Me.lblCellNumber.Size = New System.Drawing.Size(128, 23)
        Me.lblCellNumber.TabIndex = 1
        Me.lblCellNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(384, 16)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(160, 168)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomers_Wishlist_EditView
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 454)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_View_Edit_Wishlists.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCustomers_Wishlist_EditView"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customers Wish list"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
