Partial Class frmRentals_FindItem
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
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents lstviewRentalItems As System.Windows.Forms.ListView
    Friend WithEvents colmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmItemNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents dtpReserveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAddItems As System.Windows.Forms.Label
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAddItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdclear As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDA_BookingCheck As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Sep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Sep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSearch As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Sep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdClose2 As System.Windows.Forms.Button
    Friend WithEvents lblReservationDate As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents chbTagged As NETXP.Controls.XPCheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_FindItem))
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.lstviewRentalItems = New System.Windows.Forms.ListView()
        Me.colmType = New System.Windows.Forms.ColumnHeader()
        Me.colmRentalTitle = New System.Windows.Forms.ColumnHeader()
        Me.colmTagNumber = New System.Windows.Forms.ColumnHeader()
        Me.colmStatus = New System.Windows.Forms.ColumnHeader()
        Me.colmItemNo = New System.Windows.Forms.ColumnHeader()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbSearchBy = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbSearchType = New System.Windows.Forms.ComboBox()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.chbTagged = New NETXP.Controls.XPCheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Sep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSearch = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Sep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdAddItem = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Sep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdclear = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.dtpReserveDate = New System.Windows.Forms.DateTimePicker()
        Me.lblReservationDate = New System.Windows.Forms.Label()
        Me.lblAddItems = New System.Windows.Forms.Label()
        Me.cmdClose2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OleDbDA_BookingCheck = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'lstviewRentalItems
        '
        Me.lstviewRentalItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewRentalItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmType, Me.colmRentalTitle, Me.colmTagNumber, Me.colmStatus, Me.colmItemNo})
        Me.lstviewRentalItems.FullRowSelect = True
        Me.lstviewRentalItems.GridLines = True
        Me.lstviewRentalItems.LargeImageList = Me.imgList_Icons
        Me.lstviewRentalItems.Location = New System.Drawing.Point(0, 112)
        Me.lstviewRentalItems.MultiSelect = False
        Me.lstviewRentalItems.Name = "lstviewRentalItems"
        Me.lstviewRentalItems.Size = New System.Drawing.Size(672, 256)
        Me.lstviewRentalItems.SmallImageList = Me.imgList_Icons
        Me.lstviewRentalItems.StateImageList = Me.imgList_Icons
        Me.lstviewRentalItems.TabIndex = 0
        Me.lstviewRentalItems.View = System.Windows.Forms.View.Details
        '
        'colmType
        '
        Me.colmType.Text = "Item Type"
        Me.colmType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmType.Width = 100
        '
        'colmRentalTitle
        '
        Me.colmRentalTitle.Text = "Title"
        Me.colmRentalTitle.Width = 202
        '
        'colmTagNumber
        '
        Me.colmTagNumber.Text = "Tag No."
        Me.colmTagNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTagNumber.Width = 103
        '
        'colmStatus
        '
        Me.colmStatus.Text = "Status"
        Me.colmStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmStatus.Width = 102
        '
        'colmItemNo
        '
        Me.colmItemNo.Text = "Item No."
        Me.colmItemNo.Width = 91
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Search For:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSearchValue
        '
        Me.tbxSearchValue.Location = New System.Drawing.Point(80, 48)
        Me.tbxSearchValue.Name = "tbxSearchValue"
        Me.tbxSearchValue.Size = New System.Drawing.Size(104, 20)
        Me.tbxSearchValue.TabIndex = 0
        Me.tbxSearchValue.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Search By:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSearchBy
        '
        Me.cmbSearchBy.DisplayMember = "First Name"
        Me.cmbSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchBy.Items.AddRange(New Object() {"Title", "Tag Number"})
        Me.cmbSearchBy.Location = New System.Drawing.Point(80, 80)
        Me.cmbSearchBy.Name = "cmbSearchBy"
        Me.cmbSearchBy.Size = New System.Drawing.Size(104, 24)
        Me.cmbSearchBy.TabIndex = 1
        Me.cmbSearchBy.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(192, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Search Type:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSearchType
        '
        Me.cmbSearchType.DisplayMember = "Contains"
        Me.cmbSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchType.Items.AddRange(New Object() {"Contains", "Equals", "Begins With", "Ends With"})
        Me.cmbSearchType.Location = New System.Drawing.Point(272, 80)
        Me.cmbSearchType.Name = "cmbSearchType"
        Me.cmbSearchType.Size = New System.Drawing.Size(120, 24)
        Me.cmbSearchType.TabIndex = 4
        Me.cmbSearchType.TabStop = False
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.PictureBox1)
        Me.BlendPanel1.Controls.Add(Me.chbTagged)
        Me.BlendPanel1.Controls.Add(Me.cmdOK)
        Me.BlendPanel1.Controls.Add(Me.CommandBar1)
        Me.BlendPanel1.Controls.Add(Me.dtpReserveDate)
        Me.BlendPanel1.Controls.Add(Me.lblReservationDate)
        Me.BlendPanel1.Controls.Add(Me.Label6)
        Me.BlendPanel1.Controls.Add(Me.tbxSearchValue)
        Me.BlendPanel1.Controls.Add(Me.Label7)
        Me.BlendPanel1.Controls.Add(Me.cmbSearchBy)
        Me.BlendPanel1.Controls.Add(Me.Label8)
        Me.BlendPanel1.Controls.Add(Me.cmbSearchType)
        Me.BlendPanel1.Controls.Add(Me.lblAddItems)
        Me.BlendPanel1.Controls.Add(Me.cmdClose2)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(690, 112)
        Me.BlendPanel1.TabIndex = 0
        '
        'chbTagged
        '
        Me.chbTagged.BackColor = System.Drawing.Color.Transparent
        Me.chbTagged.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTagged.ForeColor = System.Drawing.Color.Black
        Me.chbTagged.Location = New System.Drawing.Point(504, 56)
        Me.chbTagged.Name = "chbTagged"
        Me.chbTagged.Size = New System.Drawing.Size(136, 24)
        Me.chbTagged.TabIndex = 29
        Me.chbTagged.Text = "Tagged?"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(688, 72)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(48, 23)
        Me.cmdOK.TabIndex = 28
        Me.cmdOK.Text = "OK"
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.Sep1, Me.cmdSearch, Me.Sep2, Me.cmdAddItem, Me.Sep3, Me.cmdclear})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(690, 39)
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
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.PadHorizontal = 10
        Me.cmdSearch.ShowText = True
        Me.cmdSearch.Text = "Search"
        '
        'cmdAddItem
        '
        Me.cmdAddItem.PadHorizontal = 10
        Me.cmdAddItem.ShowText = True
        Me.cmdAddItem.Text = "Add Item"
        '
        'cmdclear
        '
        Me.cmdclear.Image = CType(resources.GetObject("cmdclear.Image"), System.Drawing.Image)
        Me.cmdclear.PadHorizontal = 10
        Me.cmdclear.ShowText = True
        Me.cmdclear.Text = "Clear"
        '
        'dtpReserveDate
        '
        Me.dtpReserveDate.CustomFormat = "dd MMMM yyyy"
        Me.dtpReserveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserveDate.Location = New System.Drawing.Point(504, 80)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        Me.dtpReserveDate.Size = New System.Drawing.Size(136, 20)
        Me.dtpReserveDate.TabIndex = 5
        '
        'lblReservationDate
        '
        Me.lblReservationDate.BackColor = System.Drawing.Color.Transparent
        Me.lblReservationDate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReservationDate.ForeColor = System.Drawing.Color.Black
        Me.lblReservationDate.Location = New System.Drawing.Point(408, 80)
        Me.lblReservationDate.Name = "lblReservationDate"
        Me.lblReservationDate.Size = New System.Drawing.Size(96, 23)
        Me.lblReservationDate.TabIndex = 27
        Me.lblReservationDate.Text = "Reservation Date"
        Me.lblReservationDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddItems
        '
        Me.lblAddItems.BackColor = System.Drawing.Color.Transparent
        Me.lblAddItems.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddItems.ForeColor = System.Drawing.Color.White
        Me.lblAddItems.Location = New System.Drawing.Point(192, 48)
        Me.lblAddItems.Name = "lblAddItems"
        Me.lblAddItems.Size = New System.Drawing.Size(136, 23)
        Me.lblAddItems.TabIndex = 22
        Me.lblAddItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.Location = New System.Drawing.Point(688, 40)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.Size = New System.Drawing.Size(48, 23)
        Me.cmdClose2.TabIndex = 28
        Me.cmdClose2.Text = "Cancel"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(570, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'OleDbDA_BookingCheck
        '
        Me.OleDbDA_BookingCheck.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA_BookingCheck.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_RESERVATIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("RESERVE_DTE", "RESERVE_DTE"), New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_SURNAME", "CUST_SURNAME"), New System.Data.Common.DataColumnMapping("CUST_CELL_TEL", "CUST_CELL_TEL")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE" & _
            "_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_T" & _
            "EL FROM (VJ_RESERVATIONS INNER JOIN VJ_CUSTOMERS ON VJ_RESERVATIONS.CUST_REF = VJ" & _
            "_CUSTOMERS.CUST_REF) WHERE (VJ_RESERVATIONS.ITEM_ID = ?) AND (VJ_RESERVATIONS.RE" & _
            "SERVE_DTE = ?) AND (VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED')"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RESERVE_DTE"))
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" & _
            "ocking Mode=1;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""C:\Program Files\V" & _
            "ideo Junky\Database\VideoJunky_Database.mdb"";Password=;Jet OLEDB:Engine Type=5;" & _
            "Jet OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLED" & _
            "B:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Read;Jet OLEDB:" & _
            "New Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Co" & _
            "py Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User ID" & _
            "=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'frmRentals_FindItem
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(674, 368)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.lstviewRentalItems)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRentals_FindItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find Rental Item"
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
