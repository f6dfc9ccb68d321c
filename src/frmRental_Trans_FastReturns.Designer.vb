<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRental_Trans_FastReturns
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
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
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lstviewRentals As System.Windows.Forms.ListView
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReturnDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpEnterTagNo As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Friend WithEvents cmdReturnItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdReturnItem2 As VbPowerPack.ImageButton
    Friend WithEvents colmCust As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDateRented As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDueDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDaysLate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmLateFee As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblReturnedItems As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Trans_FastReturns))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdReturnItem = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpEnterTagNo = New NETXP.Controls.XPGroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblReturnedItems = New System.Windows.Forms.Label
        Me.tbxTagNo = New System.Windows.Forms.TextBox
        Me.cmdReturnItem2 = New VbPowerPack.ImageButton
        Me.lstviewRentals = New System.Windows.Forms.ListView
        Me.colmItemType = New System.Windows.Forms.ColumnHeader
        Me.colmTagNo = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmCust = New System.Windows.Forms.ColumnHeader
        Me.colmDateRented = New System.Windows.Forms.ColumnHeader
        Me.colmDueDate = New System.Windows.Forms.ColumnHeader
        Me.colmReturnDate = New System.Windows.Forms.ColumnHeader
        Me.colmDaysLate = New System.Windows.Forms.ColumnHeader
        Me.colmLateFee = New System.Windows.Forms.ColumnHeader
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpEnterTagNo.SuspendLayout()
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdReturnItem})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(736, 39)
        Me.CommandBar1.TabIndex = 1
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdReturnItem
        '
        Me.cmdReturnItem.ShowText = True
        Me.cmdReturnItem.Text = "Return Item"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpEnterTagNo)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(736, 77)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpEnterTagNo
        '
        Me.grpEnterTagNo.BackColor = System.Drawing.SystemColors.Control
        Me.grpEnterTagNo.Controls.Add(Me.Label2)
        Me.grpEnterTagNo.Controls.Add(Me.lblReturnedItems)
        Me.grpEnterTagNo.Controls.Add(Me.tbxTagNo)
        Me.grpEnterTagNo.Controls.Add(Me.cmdReturnItem2)
        Me.grpEnterTagNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEnterTagNo.Location = New System.Drawing.Point(8, 8)
        Me.grpEnterTagNo.Name = "grpEnterTagNo"
        Me.grpEnterTagNo.Size = New System.Drawing.Size(384, 64)
        Me.grpEnterTagNo.TabIndex = 0
        Me.grpEnterTagNo.TabStop = False
        Me.grpEnterTagNo.Text = "Enter / Scan Tag Number"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(200, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Items Returned:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReturnedItems
        '
        Me.lblReturnedItems.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnedItems.Location = New System.Drawing.Point(312, 24)
        Me.lblReturnedItems.Name = "lblReturnedItems"
        Me.lblReturnedItems.Size = New System.Drawing.Size(64, 23)
        Me.lblReturnedItems.TabIndex = 2
        Me.lblReturnedItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTagNo.Location = New System.Drawing.Point(8, 24)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.Size = New System.Drawing.Size(128, 23)
        Me.tbxTagNo.TabIndex = 0
        Me.tbxTagNo.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxTagNo, "Enter or Scan the tag number of the item you wish to return")
        '
        'cmdReturnItem2
        '
        Me.cmdReturnItem2.BackColor = System.Drawing.Color.Transparent
        Me.cmdReturnItem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdReturnItem2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdReturnItem2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReturnItem2.HoverImage = CType(resources.GetObject("cmdReturnItem2.HoverImage"), System.Drawing.Image)
        Me.cmdReturnItem2.Location = New System.Drawing.Point(144, 16)
        Me.cmdReturnItem2.Name = "cmdReturnItem2"
        Me.cmdReturnItem2.NormalImage = CType(resources.GetObject("cmdReturnItem2.NormalImage"), System.Drawing.Image)
        Me.cmdReturnItem2.PressedImage = CType(resources.GetObject("cmdReturnItem2.PressedImage"), System.Drawing.Image)
        Me.cmdReturnItem2.Size = New System.Drawing.Size(48, 40)
        Me.cmdReturnItem2.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdReturnItem2.TabIndex = 1
        Me.cmdReturnItem2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdReturnItem2, "Return Item")
        '
        'lstviewRentals
        '
        Me.lstviewRentals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTagNo, Me.colmTitle, Me.colmCust, Me.colmDateRented, Me.colmDueDate, Me.colmReturnDate, Me.colmDaysLate, Me.colmLateFee})
        Me.lstviewRentals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstviewRentals.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewRentals.FullRowSelect = True
        Me.lstviewRentals.GridLines = True
        Me.lstviewRentals.LargeImageList = Me.imgList_Icons
        Me.lstviewRentals.Location = New System.Drawing.Point(0, 116)
        Me.lstviewRentals.MultiSelect = False
        Me.lstviewRentals.Name = "lstviewRentals"
        Me.lstviewRentals.Size = New System.Drawing.Size(736, 322)
        Me.lstviewRentals.SmallImageList = Me.imgList_Icons
        Me.lstviewRentals.StateImageList = Me.imgList_Icons
        Me.lstviewRentals.TabIndex = 5
        Me.lstviewRentals.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 101
        '
        'colmTagNo
        '
        Me.colmTagNo.Text = "Tag No."
        Me.colmTagNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTagNo.Width = 62
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 108
        '
        'colmCust
        '
        Me.colmCust.Text = "Customer"
        Me.colmCust.Width = 125
        '
        'colmDateRented
        '
        Me.colmDateRented.Text = "Date Rented"
        Me.colmDateRented.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDateRented.Width = 92
        '
        'colmDueDate
        '
        Me.colmDueDate.Text = "Due Date"
        Me.colmDueDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDueDate.Width = 96
        '
        'colmReturnDate
        '
        Me.colmReturnDate.Text = "Return Date"
        Me.colmReturnDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmReturnDate.Width = 119
        '
        'colmDaysLate
        '
        Me.colmDaysLate.Text = "Days Late"
        Me.colmDaysLate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDaysLate.Width = 63
        '
        'colmLateFee
        '
        Me.colmLateFee.Text = "Late Fee"
        Me.colmLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmLateFee.Width = 57
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRental_Trans_FastReturns
        '
        Me.AcceptButton = Me.cmdReturnItem2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 438)
        Me.Controls.Add(Me.lstviewRentals)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_Fast_Returns.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRental_Trans_FastReturns"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fast Returns"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpEnterTagNo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
