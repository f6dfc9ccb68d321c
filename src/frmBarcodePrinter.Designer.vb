Partial Public Class frmBarcodePrinter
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

    Friend WithEvents printDoc_Format2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents grpEnterTagNo As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdClear As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLoadRentalProducts As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdLoadAllProducts As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdFindnAddProduct As VbPowerPack.ImageButton
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCover As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents rdoFormat1 As System.Windows.Forms.RadioButton
    Friend WithEvents cntxtMnuGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdPrintPreview As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents rdoFormat2 As System.Windows.Forms.RadioButton
    Friend WithEvents mnuRemoveItem As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents grpFormat As NETXP.Controls.XPGroupBox
    Friend WithEvents printDoc_Format1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdLoadItems_All As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdFindnAdd As VbPowerPack.ImageButton
    Friend WithEvents cmdLoadItems As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLoadItems_CreatedToday As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxProdRef As System.Windows.Forms.TextBox
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents colmTagNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdRemoveItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lstviewRentals As System.Windows.Forms.ListView
    Friend WithEvents cmdLoadItems_CreatedYest As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLoadItems_CreatedDBYest As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents colmGenre As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents lblLoadRentals As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents lblProducts As NETXP.Controls.Bars.CommandBarLabelItem

    '<summary>
    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    '</summary>
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBarcodePrinter))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdLoadItems = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.lblLoadRentals = New NETXP.Controls.Bars.CommandBarLabelItem
        Me.cmdLoadItems_All = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdLoadItems_CreatedToday = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdLoadItems_CreatedYest = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdLoadItems_CreatedDBYest = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.lblProducts = New NETXP.Controls.Bars.CommandBarLabelItem
        Me.cmdLoadAllProducts = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdLoadRentalProducts = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrintPreview = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRemoveItem = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdClear = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.lstviewRentals = New System.Windows.Forms.ListView
        Me.colmItemType = New System.Windows.Forms.ColumnHeader
        Me.colmTagNo = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmGenre = New System.Windows.Forms.ColumnHeader
        Me.colmCover = New System.Windows.Forms.ColumnHeader
        Me.cntxtMnuGrid = New System.Windows.Forms.ContextMenu
        Me.mnuRemoveItem = New System.Windows.Forms.MenuItem
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.grpEnterTagNo = New NETXP.Controls.XPGroupBox
        Me.cmdFindnAdd = New VbPowerPack.ImageButton
        Me.tbxTagNo = New System.Windows.Forms.TextBox
        Me.grpFormat = New NETXP.Controls.XPGroupBox
        Me.rdoFormat1 = New System.Windows.Forms.RadioButton
        Me.rdoFormat2 = New System.Windows.Forms.RadioButton
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.cmdFindnAddProduct = New VbPowerPack.ImageButton
        Me.tbxProdRef = New System.Windows.Forms.TextBox
        Me.printDoc_Format1 = New System.Drawing.Printing.PrintDocument
        Me.printDoc_Format2 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpEnterTagNo.SuspendLayout()
        Me.grpFormat.SuspendLayout()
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
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdLoadItems, Me.cmdSep2, Me.cmdPrintPreview, Me.cmdSep3, Me.cmdRemoveItem, Me.cmdSep4, Me.cmdClear, Me.cmdSep5})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(778, 39)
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
        'cmdLoadItems
        '
        Me.cmdLoadItems.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.lblLoadRentals, Me.cmdLoadItems_All, Me.cmdLoadItems_CreatedToday, Me.cmdLoadItems_CreatedYest, Me.cmdLoadItems_CreatedDBYest, Me.lblProducts, Me.cmdLoadAllProducts, Me.cmdLoadRentalProducts})
        Me.cmdLoadItems.PadHorizontal = 10
        Me.cmdLoadItems.ShowText = True
        Me.cmdLoadItems.Style = NETXP.Controls.Bars.ButtonItemStyle.DropDown
        Me.cmdLoadItems.Text = "Load"
        '
        'lblLoadRentals
        '
        Me.lblLoadRentals.Text = "Rentals"
        '
        'cmdLoadItems_All
        '
        Me.cmdLoadItems_All.Text = "All Items"
        '
        'cmdLoadItems_CreatedToday
        '
        Me.cmdLoadItems_CreatedToday.Text = "Items Created Today"
        '
        'cmdLoadItems_CreatedYest
        '
        Me.cmdLoadItems_CreatedYest.ShowText = True
        Me.cmdLoadItems_CreatedYest.Text = "Items Created Yesterday"
        '
        'cmdLoadItems_CreatedDBYest
        '
        Me.cmdLoadItems_CreatedDBYest.ShowText = True
        Me.cmdLoadItems_CreatedDBYest.Text = "Items Created 2 Days Ago"
        '
        'lblProducts
        '
        Me.lblProducts.Text = "Products"
        '
        'cmdLoadAllProducts
        '
        Me.cmdLoadAllProducts.ShowText = True
        Me.cmdLoadAllProducts.Text = "All Products"
        '
        'cmdLoadRentalProducts
        '
        Me.cmdLoadRentalProducts.ShowText = True
        Me.cmdLoadRentalProducts.Text = "All Rental Products"
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.Image = CType(resources.GetObject("cmdPrintPreview.Image"), System.Drawing.Image)
        Me.cmdPrintPreview.PadHorizontal = 10
        Me.cmdPrintPreview.ShowText = True
        Me.cmdPrintPreview.Text = "Print Preview"
        '
        'cmdRemoveItem
        '
        Me.cmdRemoveItem.Image = CType(resources.GetObject("cmdRemoveItem.Image"), System.Drawing.Image)
        Me.cmdRemoveItem.PadHorizontal = 10
        Me.cmdRemoveItem.ShowText = True
        Me.cmdRemoveItem.Text = "Remove Item"
        '
        'cmdClear
        '
        Me.cmdClear.Image = CType(resources.GetObject("cmdClear.Image"), System.Drawing.Image)
        Me.cmdClear.PadHorizontal = 10
        Me.cmdClear.ShowText = True
        Me.cmdClear.Text = "Clear"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lstviewRentals)
        Me.BlendPanel1.Controls.Add(Me.grpEnterTagNo)
        Me.BlendPanel1.Controls.Add(Me.grpFormat)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(778, 425)
        Me.BlendPanel1.TabIndex = 3
        '
        'lstviewRentals
        '
        Me.lstviewRentals.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewRentals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTagNo, Me.colmTitle, Me.colmGenre, Me.colmCover})
        Me.lstviewRentals.ContextMenu = Me.cntxtMnuGrid
        Me.lstviewRentals.FullRowSelect = True
        Me.lstviewRentals.GridLines = True
        Me.lstviewRentals.LargeImageList = Me.imgList_Icons
        Me.lstviewRentals.Location = New System.Drawing.Point(184, 0)
        Me.lstviewRentals.MultiSelect = False
        Me.lstviewRentals.Name = "lstviewRentals"
        Me.lstviewRentals.Size = New System.Drawing.Size(592, 424)
        Me.lstviewRentals.SmallImageList = Me.imgList_Icons
        Me.lstviewRentals.StateImageList = Me.imgList_Icons
        Me.lstviewRentals.TabIndex = 2
        Me.lstviewRentals.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 119
        '
        'colmTagNo
        '
        Me.colmTagNo.Text = "Tag No."
        Me.colmTagNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTagNo.Width = 86
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 230
        '
        'colmGenre
        '
        Me.colmGenre.Text = "Genre"
        Me.colmGenre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmGenre.Width = 76
        '
        'colmCover
        '
        Me.colmCover.Text = "Cover"
        Me.colmCover.Width = 194
        '
        'cntxtMnuGrid
        '
        Me.cntxtMnuGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRemoveItem})
        '
        'mnuRemoveItem
        '
        Me.mnuRemoveItem.Index = 0
        Me.mnuRemoveItem.Text = "Remove Item"
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'grpEnterTagNo
        '
        Me.grpEnterTagNo.BackColor = System.Drawing.SystemColors.Control
        Me.grpEnterTagNo.Controls.Add(Me.cmdFindnAdd)
        Me.grpEnterTagNo.Controls.Add(Me.tbxTagNo)
        Me.grpEnterTagNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEnterTagNo.Location = New System.Drawing.Point(8, 8)
        Me.grpEnterTagNo.Name = "grpEnterTagNo"
        Me.grpEnterTagNo.Size = New System.Drawing.Size(168, 56)
        Me.grpEnterTagNo.TabIndex = 1
        Me.grpEnterTagNo.TabStop = False
        Me.grpEnterTagNo.Text = "Enter Tag Number"
        '
        'cmdFindnAdd
        '
        Me.cmdFindnAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdFindnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFindnAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFindnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindnAdd.HoverImage = CType(resources.GetObject("cmdFindnAdd.HoverImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Location = New System.Drawing.Point(120, 16)
        Me.cmdFindnAdd.Name = "cmdFindnAdd"
        Me.cmdFindnAdd.NormalImage = CType(resources.GetObject("cmdFindnAdd.NormalImage"), System.Drawing.Image)
        Me.cmdFindnAdd.PressedImage = CType(resources.GetObject("cmdFindnAdd.PressedImage"), System.Drawing.Image)
        Me.cmdFindnAdd.Size = New System.Drawing.Size(40, 32)
        Me.cmdFindnAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdFindnAdd.TabIndex = 1
        Me.cmdFindnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTagNo.Location = New System.Drawing.Point(8, 24)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.Size = New System.Drawing.Size(104, 20)
        Me.tbxTagNo.TabIndex = 0
        Me.tbxTagNo.Text = ""
        '
        'grpFormat
        '
        Me.grpFormat.BackColor = System.Drawing.SystemColors.Control
        Me.grpFormat.Controls.Add(Me.rdoFormat1)
        Me.grpFormat.Controls.Add(Me.rdoFormat2)
        Me.grpFormat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFormat.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFormat.Location = New System.Drawing.Point(8, 136)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Size = New System.Drawing.Size(168, 48)
        Me.grpFormat.TabIndex = 1
        Me.grpFormat.TabStop = False
        Me.grpFormat.Text = "Select Format"
        '
        'rdoFormat1
        '
        Me.rdoFormat1.Checked = True
        Me.rdoFormat1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormat1.Location = New System.Drawing.Point(8, 16)
        Me.rdoFormat1.Name = "rdoFormat1"
        Me.rdoFormat1.Size = New System.Drawing.Size(72, 24)
        Me.rdoFormat1.TabIndex = 0
        Me.rdoFormat1.TabStop = True
        Me.rdoFormat1.Text = "Format 1"
        '
        'rdoFormat2
        '
        Me.rdoFormat2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormat2.Location = New System.Drawing.Point(88, 16)
        Me.rdoFormat2.Name = "rdoFormat2"
        Me.rdoFormat2.Size = New System.Drawing.Size(72, 24)
        Me.rdoFormat2.TabIndex = 0
        Me.rdoFormat2.Text = "Format 2"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.cmdFindnAddProduct)
        Me.XpGroupBox1.Controls.Add(Me.tbxProdRef)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 72)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(168, 56)
        Me.XpGroupBox1.TabIndex = 1
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Enter Product Ref#"
        '
        'cmdFindnAddProduct
        '
        Me.cmdFindnAddProduct.BackColor = System.Drawing.Color.Transparent
        Me.cmdFindnAddProduct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFindnAddProduct.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFindnAddProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindnAddProduct.HoverImage = CType(resources.GetObject("cmdFindnAddProduct.HoverImage"), System.Drawing.Image)
        Me.cmdFindnAddProduct.Location = New System.Drawing.Point(120, 16)
        Me.cmdFindnAddProduct.Name = "cmdFindnAddProduct"
        Me.cmdFindnAddProduct.NormalImage = CType(resources.GetObject("cmdFindnAddProduct.NormalImage"), System.Drawing.Image)
        Me.cmdFindnAddProduct.PressedImage = CType(resources.GetObject("cmdFindnAddProduct.PressedImage"), System.Drawing.Image)
        Me.cmdFindnAddProduct.Size = New System.Drawing.Size(40, 32)
        Me.cmdFindnAddProduct.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdFindnAddProduct.TabIndex = 1
        Me.cmdFindnAddProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxProdRef
        '
        Me.tbxProdRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxProdRef.Location = New System.Drawing.Point(8, 24)
        Me.tbxProdRef.Name = "tbxProdRef"
        Me.tbxProdRef.Size = New System.Drawing.Size(104, 20)
        Me.tbxProdRef.TabIndex = 0
        Me.tbxProdRef.Text = ""
        '
        'printDoc_Format1
        '
        Me.printDoc_Format1.DocumentName = "View Customer Fines"
        '
        'printDoc_Format2
        '
        Me.printDoc_Format2.DocumentName = "View Customer Fines"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.printDoc_Format2
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(415, 21)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmBarcodePrinter
        '
        Me.AcceptButton = Me.cmdFindnAdd
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(778, 464)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_PrintBarcodes.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBarcodePrinter"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Label Printer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpEnterTagNo.ResumeLayout(False)
        Me.grpFormat.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
