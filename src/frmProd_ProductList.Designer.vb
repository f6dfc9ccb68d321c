<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmProd_ProductList
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents colmNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmProductName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstviewProducts As System.Windows.Forms.ListView
    Friend WithEvents colmRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmProdType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCurrStock As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReorderLevel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSellingPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdOK As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdDelete As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdRefresh As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProd_ProductList))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdOK = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdDelete = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdRefresh = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.lstviewProducts = New System.Windows.Forms.ListView()
        Me.colmNo = New System.Windows.Forms.ColumnHeader()
        Me.colmProductName = New System.Windows.Forms.ColumnHeader()
        Me.colmRef = New System.Windows.Forms.ColumnHeader()
        Me.colmProdType = New System.Windows.Forms.ColumnHeader()
        Me.colmCurrStock = New System.Windows.Forms.ColumnHeader()
        Me.colmReorderLevel = New System.Windows.Forms.ColumnHeader()
        Me.colmSellingPrice = New System.Windows.Forms.ColumnHeader()
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdOK, Me.cmdSep2, Me.cmdDelete, Me.cmdSep3, Me.cmdRefresh, Me.cmdSep4})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(632, 39)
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
        'cmdOK
        '
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.PadHorizontal = 10
        Me.cmdOK.ShowText = True
        Me.cmdOK.Text = "OK"
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.PadHorizontal = 10
        Me.cmdDelete.ShowText = True
        Me.cmdDelete.Text = "Delete"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.PadHorizontal = 10
        Me.cmdRefresh.ShowText = True
        Me.cmdRefresh.Text = "Refresh"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lstviewProducts)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(632, 295)
        Me.BlendPanel1.TabIndex = 3
        '
        'lstviewProducts
        '
        Me.lstviewProducts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstviewProducts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmNo, Me.colmProductName, Me.colmRef, Me.colmProdType, Me.colmCurrStock, Me.colmReorderLevel, Me.colmSellingPrice})
        Me.lstviewProducts.FullRowSelect = True
        Me.lstviewProducts.GridLines = True
        Me.lstviewProducts.LargeImageList = Me.imgList_Icons
        Me.lstviewProducts.Location = New System.Drawing.Point(0, 0)
        Me.lstviewProducts.MultiSelect = False
        Me.lstviewProducts.Name = "lstviewProducts"
        Me.lstviewProducts.Size = New System.Drawing.Size(632, 294)
        Me.lstviewProducts.SmallImageList = Me.imgList_Icons
        Me.lstviewProducts.StateImageList = Me.imgList_Icons
        Me.lstviewProducts.TabIndex = 0
        Me.lstviewProducts.View = System.Windows.Forms.View.Details
        '
        'colmNo
        '
        Me.colmNo.Text = "No#"
        '
        'colmProductName
        '
        Me.colmProductName.Text = "Product Name"
        Me.colmProductName.Width = 131
        '
        'colmRef
        '
        Me.colmRef.Text = "Ref#"
        Me.colmRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRef.Width = 67
        '
        'colmProdType
        '
        Me.colmProdType.Text = "Product Type"
        Me.colmProdType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmProdType.Width = 99
        '
        'colmCurrStock
        '
        Me.colmCurrStock.Text = "Current Stock"
        Me.colmCurrStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCurrStock.Width = 91
        '
        'colmReorderLevel
        '
        Me.colmReorderLevel.Text = "Reorder level"
        Me.colmReorderLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmReorderLevel.Width = 86
        '
        'colmSellingPrice
        '
        Me.colmSellingPrice.Text = "Selling Price"
        Me.colmSellingPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmSellingPrice.Width = 90
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmProd_ProductList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 334)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Prod_ViewEdit_Products.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProd_ProductList"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Products"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
