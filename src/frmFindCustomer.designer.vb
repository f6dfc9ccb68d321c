<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindCustomer
	Inherits System.Windows.Forms.Form

    REM Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    REM Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    REM NOTE: The following procedure is required by the Windows Form Designer
    REM It can be modified using the Windows Form Designer.  
    REM Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFindCustomer))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.contxtMenu = New System.Windows.Forms.ContextMenu
        Me.mnuSearch = New System.Windows.Forms.MenuItem
        Me.mnuLoadAll = New System.Windows.Forms.MenuItem
        Me.mnuOK = New System.Windows.Forms.MenuItem
        Me.lblSearchTime = New System.Windows.Forms.Label
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSearch = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdLoadAll = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdClear = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdOK = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdView = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmd_viewDetails = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmd_viewPhotos = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.tbxSearchValue = New System.Windows.Forms.TextBox
        Me.ImgLst_Customers = New System.Windows.Forms.ImageList(Me.components)
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdCancel2 = New System.Windows.Forms.Button
        Me.cmdSearch2 = New System.Windows.Forms.Button
        Me.cmbSearchBy = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbSearchType = New System.Windows.Forms.ComboBox
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.imgViewPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.imgViewDetail = New NETXP.Components.ImageStore(Me.components)
        Me.lstviewCustomers = New System.Windows.Forms.ListView
        Me.colmCustNumber = New System.Windows.Forms.ColumnHeader
        Me.colmCustName = New System.Windows.Forms.ColumnHeader
        Me.colmCustSurname = New System.Windows.Forms.ColumnHeader
        Me.colmCustIDNo = New System.Windows.Forms.ColumnHeader
        Me.colmCell = New System.Windows.Forms.ColumnHeader
        Me.colmAddress = New System.Windows.Forms.ColumnHeader
        Me.colmAccStatus = New System.Windows.Forms.ColumnHeader
        Me.panelProgress = New System.Windows.Forms.Panel
        Me.lblBusyMsg = New System.Windows.Forms.Label
        Me.pgbar1 = New System.Windows.Forms.ProgressBar
        Me.ImgNoCustPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.panelProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.ContextMenu = Me.contxtMenu
        Me.CommandBar1.Controls.Add(Me.lblSearchTime)
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.cmdSep1, Me.cmdSearch, Me.cmdSep2, Me.cmdLoadAll, Me.cmdSep3, Me.cmdClear, Me.cmdSep4, Me.cmdOK, Me.cmdSep5, Me.cmdView})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(722, 39)
        Me.CommandBar1.TabIndex = 3
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "Tool Bar"
        '
        'contxtMenu
        '
        Me.contxtMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSearch, Me.mnuLoadAll, Me.mnuOK})
        '
        'mnuSearch
        '
        Me.mnuSearch.Index = 0
        Me.mnuSearch.Text = "Search"
        '
        'mnuLoadAll
        '
        Me.mnuLoadAll.Index = 1
        Me.mnuLoadAll.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.mnuLoadAll.Text = "Load All"
        '
        'mnuOK
        '
        Me.mnuOK.Index = 2
        Me.mnuOK.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.mnuOK.Text = "OK"
        '
        'lblSearchTime
        '
        Me.lblSearchTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSearchTime.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchTime.Location = New System.Drawing.Point(536, 16)
        Me.lblSearchTime.Name = "lblSearchTime"
        Me.lblSearchTime.Size = New System.Drawing.Size(184, 23)
        Me.lblSearchTime.TabIndex = 8
        Me.lblSearchTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.PadHorizontal = 10
        Me.cmdSearch.ShowText = True
        Me.cmdSearch.Text = "Search"
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.PadHorizontal = 10
        Me.cmdLoadAll.ShowText = True
        Me.cmdLoadAll.Text = "Load All"
        '
        'cmdClear
        '
        Me.cmdClear.Image = CType(resources.GetObject("cmdClear.Image"), System.Drawing.Image)
        Me.cmdClear.PadHorizontal = 10
        Me.cmdClear.ShowText = True
        Me.cmdClear.Text = "Clear"
        '
        'cmdOK
        '
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.PadHorizontal = 10
        Me.cmdOK.ShowText = True
        Me.cmdOK.Text = "OK"
        '
        'cmdView
        '
        Me.cmdView.Image = CType(resources.GetObject("cmdView.Image"), System.Drawing.Image)
        Me.cmdView.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmd_viewDetails, Me.cmd_viewPhotos})
        Me.cmdView.PadHorizontal = 10
        Me.cmdView.Style = NETXP.Controls.Bars.ButtonItemStyle.DropDown
        Me.cmdView.Text = "View"
        '
        'cmd_viewDetails
        '
        Me.cmd_viewDetails.Checked = True
        Me.cmd_viewDetails.CheckType = NETXP.Controls.Bars.ButtonItemCheckType.RadioCheck
        Me.cmd_viewDetails.ShowText = True
        Me.cmd_viewDetails.Text = "Details"
        '
        'cmd_viewPhotos
        '
        Me.cmd_viewPhotos.CheckType = NETXP.Controls.Bars.ButtonItemCheckType.RadioCheck
        Me.cmd_viewPhotos.Text = "Photos"
        '
        'tbxSearchValue
        '
        Me.tbxSearchValue.Location = New System.Drawing.Point(80, 24)
        Me.tbxSearchValue.Name = "tbxSearchValue"
        Me.tbxSearchValue.Size = New System.Drawing.Size(104, 20)
        Me.tbxSearchValue.TabIndex = 0
        Me.tbxSearchValue.Text = ""
        '
        'ImgLst_Customers
        '
        Me.ImgLst_Customers.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgLst_Customers.ImageSize = New System.Drawing.Size(100, 100)
        Me.ImgLst_Customers.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdCancel2
        '
        Me.cmdCancel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.Location = New System.Drawing.Point(328, 504)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.TabIndex = 5
        Me.cmdCancel2.Text = "Cancel"
        '
        'cmdSearch2
        '
        Me.cmdSearch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch2.Location = New System.Drawing.Point(416, 504)
        Me.cmdSearch2.Name = "cmdSearch2"
        Me.cmdSearch2.TabIndex = 6
        Me.cmdSearch2.Text = "Search"
        '
        'cmbSearchBy
        '
        Me.cmbSearchBy.DisplayMember = "First Name"
        Me.cmbSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchBy.Items.AddRange(New Object() {"Surname", "First Name", "ID Number", "Address", "Customer Number"})
        Me.cmbSearchBy.Location = New System.Drawing.Point(256, 24)
        Me.cmbSearchBy.Name = "cmbSearchBy"
        Me.cmbSearchBy.Size = New System.Drawing.Size(112, 24)
        Me.cmbSearchBy.TabIndex = 1
        Me.cmbSearchBy.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Search For:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(192, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Search By:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(376, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Search Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSearchType
        '
        Me.cmbSearchType.DisplayMember = "Contains"
        Me.cmbSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchType.Items.AddRange(New Object() {"Begins With", "Contains", "Equals", "Ends With"})
        Me.cmbSearchType.Location = New System.Drawing.Point(448, 24)
        Me.cmbSearchType.Name = "cmbSearchType"
        Me.cmbSearchType.Size = New System.Drawing.Size(104, 24)
        Me.cmbSearchType.TabIndex = 2
        Me.cmbSearchType.TabStop = False
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.PictureBox1)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Controls.Add(Me.tbxSearchValue)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.Label3)
        Me.BlendPanel1.Controls.Add(Me.cmbSearchType)
        Me.BlendPanel1.Controls.Add(Me.cmbSearchBy)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 40)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(736, 64)
        Me.BlendPanel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(584, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'imgViewPhoto
        '
        Me.imgViewPhoto.Image = CType(resources.GetObject("imgViewPhoto.Image"), System.Drawing.Image)
        '
        'imgViewDetail
        '
        Me.imgViewDetail.Image = CType(resources.GetObject("imgViewDetail.Image"), System.Drawing.Image)
        '
        'lstviewCustomers
        '
        Me.lstviewCustomers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewCustomers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCustNumber, Me.colmCustName, Me.colmCustSurname, Me.colmCustIDNo, Me.colmCell, Me.colmAddress, Me.colmAccStatus})
        Me.lstviewCustomers.FullRowSelect = True
        Me.lstviewCustomers.GridLines = True
        Me.lstviewCustomers.LargeImageList = Me.ImgLst_Customers
        Me.lstviewCustomers.Location = New System.Drawing.Point(0, 104)
        Me.lstviewCustomers.MultiSelect = False
        Me.lstviewCustomers.Name = "lstviewCustomers"
        Me.lstviewCustomers.Size = New System.Drawing.Size(720, 296)
        Me.lstviewCustomers.SmallImageList = Me.imgList_Icons
        Me.lstviewCustomers.StateImageList = Me.imgList_Icons
        Me.lstviewCustomers.TabIndex = 15
        Me.lstviewCustomers.View = System.Windows.Forms.View.Details
        '
        'colmCustNumber
        '
        Me.colmCustNumber.Text = "Number"
        Me.colmCustNumber.Width = 81
        '
        'colmCustName
        '
        Me.colmCustName.Text = "Name"
        Me.colmCustName.Width = 89
        '
        'colmCustSurname
        '
        Me.colmCustSurname.Text = "Surname"
        Me.colmCustSurname.Width = 89
        '
        'colmCustIDNo
        '
        Me.colmCustIDNo.Text = "ID Number"
        Me.colmCustIDNo.Width = 100
        '
        'colmCell
        '
        Me.colmCell.Text = "Cell Number"
        Me.colmCell.Width = 97
        '
        'colmAddress
        '
        Me.colmAddress.Text = "Address"
        Me.colmAddress.Width = 173
        '
        'colmAccStatus
        '
        Me.colmAccStatus.Text = "Status"
        Me.colmAccStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmAccStatus.Width = 74
        '
        'panelProgress
        '
        Me.panelProgress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelProgress.BackColor = System.Drawing.Color.White
        Me.panelProgress.Controls.Add(Me.lblBusyMsg)
        Me.panelProgress.Controls.Add(Me.pgbar1)
        Me.panelProgress.Location = New System.Drawing.Point(0, 104)
        Me.panelProgress.Name = "panelProgress"
        Me.panelProgress.Size = New System.Drawing.Size(728, 296)
        Me.panelProgress.TabIndex = 16
        Me.panelProgress.Visible = False
        '
        'lblBusyMsg
        '
        Me.lblBusyMsg.Location = New System.Drawing.Point(224, 144)
        Me.lblBusyMsg.Name = "lblBusyMsg"
        Me.lblBusyMsg.Size = New System.Drawing.Size(272, 16)
        Me.lblBusyMsg.TabIndex = 1
        Me.lblBusyMsg.Text = "Loading, Please Wait... "
        Me.lblBusyMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgbar1
        '
        Me.pgbar1.Location = New System.Drawing.Point(224, 112)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(272, 24)
        Me.pgbar1.TabIndex = 0
        '
        'ImgNoCustPhoto
        '
        Me.ImgNoCustPhoto.Image = CType(resources.GetObject("ImgNoCustPhoto.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmFindCustomer
        '
        Me.AcceptButton = Me.cmdSearch2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(722, 400)
        Me.ContextMenu = Me.contxtMenu
        Me.Controls.Add(Me.panelProgress)
        Me.Controls.Add(Me.lstviewCustomers)
        Me.Controls.Add(Me.cmdSearch2)
        Me.Controls.Add(Me.cmdCancel2)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Customer_Search_Engine.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindCustomer"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find Customer"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.panelProgress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdOK As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSearch As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdCancel2 As System.Windows.Forms.Button
    Friend WithEvents cmdSearch2 As System.Windows.Forms.Button
    Friend WithEvents cmbSearchBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cmbSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents cmdLoadAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents contxtMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuLoadAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOK As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuItem
    Friend WithEvents colmAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdClear As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents colmCell As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmd_viewDetails As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmd_viewPhotos As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgLst_Customers As System.Windows.Forms.ImageList
    Friend WithEvents cmdSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents imgViewPhoto As NETXP.Components.ImageStore
    Friend WithEvents imgViewDetail As NETXP.Components.ImageStore
    Friend WithEvents cmdView As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgNoCustPhoto As NETXP.Components.ImageStore
    Friend WithEvents colmCustNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelProgress As System.Windows.Forms.Panel
    Friend WithEvents colmCustName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustSurname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustIDNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmAccStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblBusyMsg As System.Windows.Forms.Label
    Friend WithEvents pgbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSearchTime As System.Windows.Forms.Label
    Friend WithEvents lstviewCustomers As System.Windows.Forms.ListView
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
