<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRental_Trans_BulkReturns
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lstviewRentals As System.Windows.Forms.ListView
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCust As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDateRented As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDueDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReturnDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDaysLate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmLateFee As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSelectAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents grpEnterTagNo As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxLateFee As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdReturnItems As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdTickItem As VbPowerPack.ImageButton
    Friend WithEvents pgbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSelectedItems As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Trans_BulkReturns))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpEnterTagNo = New NETXP.Controls.XPGroupBox
        Me.tbxTagNo = New System.Windows.Forms.TextBox
        Me.cmdTickItem = New VbPowerPack.ImageButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSelectedItems = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxLateFee = New System.Windows.Forms.TextBox
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.pgbar1 = New System.Windows.Forms.ProgressBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSelectAll = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdReturnItems = New NETXP.Controls.Bars.CommandBarButtonItem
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
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        Me.grpEnterTagNo.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpEnterTagNo)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 32)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(848, 96)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpEnterTagNo
        '
        Me.grpEnterTagNo.BackColor = System.Drawing.SystemColors.Control
        Me.grpEnterTagNo.Controls.Add(Me.tbxTagNo)
        Me.grpEnterTagNo.Controls.Add(Me.cmdTickItem)
        Me.grpEnterTagNo.Controls.Add(Me.Label2)
        Me.grpEnterTagNo.Controls.Add(Me.lblSelectedItems)
        Me.grpEnterTagNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEnterTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEnterTagNo.Location = New System.Drawing.Point(8, 16)
        Me.grpEnterTagNo.Name = "grpEnterTagNo"
        Me.grpEnterTagNo.Size = New System.Drawing.Size(224, 72)
        Me.grpEnterTagNo.TabIndex = 1
        Me.grpEnterTagNo.TabStop = False
        Me.grpEnterTagNo.Text = "Enter / Scan Tag Number"
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTagNo.Location = New System.Drawing.Point(8, 24)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.Size = New System.Drawing.Size(152, 23)
        Me.tbxTagNo.TabIndex = 0
        Me.tbxTagNo.Text = ""
        '
        'cmdTickItem
        '
        Me.cmdTickItem.BackColor = System.Drawing.Color.Transparent
        Me.cmdTickItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTickItem.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdTickItem.Location = New System.Drawing.Point(168, 16)
        Me.cmdTickItem.Name = "cmdTickItem"
        Me.cmdTickItem.NormalImage = CType(resources.GetObject("cmdTickItem.NormalImage"), System.Drawing.Image)
        Me.cmdTickItem.Size = New System.Drawing.Size(48, 40)
        Me.cmdTickItem.SizeMode = VbPowerPack.ImageButtonSizeMode.CenterImage
        Me.cmdTickItem.TabIndex = 1
        Me.cmdTickItem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Items Selected:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSelectedItems
        '
        Me.lblSelectedItems.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedItems.Location = New System.Drawing.Point(112, 48)
        Me.lblSelectedItems.Name = "lblSelectedItems"
        Me.lblSelectedItems.Size = New System.Drawing.Size(48, 23)
        Me.lblSelectedItems.TabIndex = 1
        Me.lblSelectedItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.tbxLateFee)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(240, 16)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(160, 72)
        Me.XpGroupBox1.TabIndex = 1
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Edit Return Info"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Late Fee"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxLateFee
        '
        Me.tbxLateFee.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxLateFee.Location = New System.Drawing.Point(64, 24)
        Me.tbxLateFee.Name = "tbxLateFee"
        Me.tbxLateFee.Size = New System.Drawing.Size(72, 23)
        Me.tbxLateFee.TabIndex = 0
        Me.tbxLateFee.Text = ""
        Me.tbxLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.Controls.Add(Me.pgbar1)
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSelectAll, Me.cmdSep2, Me.cmdReturnItems})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(848, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'pgbar1
        '
        Me.pgbar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbar1.Location = New System.Drawing.Point(464, 8)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(376, 24)
        Me.pgbar1.TabIndex = 2
        Me.pgbar1.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.ShowText = True
        Me.cmdSelectAll.Text = "Select All"
        '
        'cmdReturnItems
        '
        Me.cmdReturnItems.ShowText = True
        Me.cmdReturnItems.Text = "Return Selected Items"
        '
        'lstviewRentals
        '
        Me.lstviewRentals.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewRentals.CheckBoxes = True
        Me.lstviewRentals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTagNo, Me.colmTitle, Me.colmCust, Me.colmDateRented, Me.colmDueDate, Me.colmReturnDate, Me.colmDaysLate, Me.colmLateFee})
        Me.lstviewRentals.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewRentals.FullRowSelect = True
        Me.lstviewRentals.GridLines = True
        Me.lstviewRentals.Location = New System.Drawing.Point(0, 128)
        Me.lstviewRentals.MultiSelect = False
        Me.lstviewRentals.Name = "lstviewRentals"
        Me.lstviewRentals.Size = New System.Drawing.Size(848, 344)
        Me.lstviewRentals.TabIndex = 6
        Me.lstviewRentals.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 97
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
        Me.colmTitle.Width = 140
        '
        'colmCust
        '
        Me.colmCust.Text = "Customer"
        Me.colmCust.Width = 119
        '
        'colmDateRented
        '
        Me.colmDateRented.Text = "Date Rented"
        Me.colmDateRented.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDateRented.Width = 83
        '
        'colmDueDate
        '
        Me.colmDueDate.Text = "Due Date"
        Me.colmDueDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDueDate.Width = 84
        '
        'colmReturnDate
        '
        Me.colmReturnDate.Text = "Return Date"
        Me.colmReturnDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmReturnDate.Width = 102
        '
        'colmDaysLate
        '
        Me.colmDaysLate.Text = "Days Late"
        Me.colmDaysLate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDaysLate.Width = 81
        '
        'colmLateFee
        '
        Me.colmLateFee.Text = "Late Fee"
        Me.colmLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmLateFee.Width = 71
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRental_Trans_BulkReturns
        '
        Me.AcceptButton = Me.cmdTickItem
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(848, 470)
        Me.Controls.Add(Me.lstviewRentals)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.BlendPanel1)
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_Bulk_Returns.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRental_Trans_BulkReturns"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bulk Returns"
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpEnterTagNo.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
