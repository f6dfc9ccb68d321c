<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservations_Edit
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

    ''Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents lstviewReservations As System.Windows.Forms.ListView
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustomer As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmItemNo2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustCell As System.Windows.Forms.ColumnHeader
    Friend WithEvents cntxtMnuGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuDeleteItem As System.Windows.Forms.MenuItem
    Friend WithEvents cmdDeleteItem As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdPrintPreview As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmbLoadAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents OleDbDA_FilterDate As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents dtpFilterDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrintDoc_Reservations As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImgVJ2006 As NETXP.Components.ImageStore
    Friend WithEvents comSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPrint As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents OleDbDA_DeleteCommand As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents colmRentalStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagged As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cmdTag As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep6 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdUnTag As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents DS_AllVideoJunky1 As DS_AllVideoJunky
    Friend WithEvents cmdChangeTagNo As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep7 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents chbFilterDate As System.Windows.Forms.CheckBox
    Friend WithEvents cmdLoad As VbPowerPack.ImageButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReservations_Edit))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdLoad = New VbPowerPack.ImageButton
        Me.chbFilterDate = New System.Windows.Forms.CheckBox
        Me.dtpFilterDate = New System.Windows.Forms.DateTimePicker
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdChangeTagNo = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdUnTag = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdTag = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmbLoadAll = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdDeleteItem = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.comSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrint = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep6 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrintPreview = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep7 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.lstviewReservations = New System.Windows.Forms.ListView
        Me.colmItemType = New System.Windows.Forms.ColumnHeader
        Me.colmTagNo = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmDate = New System.Windows.Forms.ColumnHeader
        Me.colmCustomer = New System.Windows.Forms.ColumnHeader
        Me.colmCustCell = New System.Windows.Forms.ColumnHeader
        Me.colmItemNo2 = New System.Windows.Forms.ColumnHeader
        Me.colmCustRef = New System.Windows.Forms.ColumnHeader
        Me.colmRentalStatus = New System.Windows.Forms.ColumnHeader
        Me.colmTagged = New System.Windows.Forms.ColumnHeader
        Me.cntxtMnuGrid = New System.Windows.Forms.ContextMenu
        Me.mnuDeleteItem = New System.Windows.Forms.MenuItem
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDoc_Reservations = New System.Drawing.Printing.PrintDocument
        Me.OleDbDA_FilterDate = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.ImgVJ2006 = New NETXP.Components.ImageStore(Me.components)
        Me.OleDbDA_DeleteCommand = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_AllVideoJunky1 = New DS_AllVideoJunky
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_AllVideoJunky1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdLoad)
        Me.BlendPanel1.Controls.Add(Me.chbFilterDate)
        Me.BlendPanel1.Controls.Add(Me.dtpFilterDate)
        Me.BlendPanel1.Controls.Add(Me.CommandBar1)
        Me.BlendPanel1.Controls.Add(Me.lstviewReservations)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(720, 382)
        Me.BlendPanel1.TabIndex = 1
        '
        'cmdLoad
        '
        Me.cmdLoad.BackColor = System.Drawing.Color.Transparent
        Me.cmdLoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLoad.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdLoad.DisabledImage = CType(resources.GetObject("cmdLoad.DisabledImage"), System.Drawing.Image)
        Me.cmdLoad.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoad.ForeColor = System.Drawing.Color.Black
        Me.cmdLoad.HoverImage = CType(resources.GetObject("cmdLoad.HoverImage"), System.Drawing.Image)
        Me.cmdLoad.Location = New System.Drawing.Point(248, 48)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.NormalImage = CType(resources.GetObject("cmdLoad.NormalImage"), System.Drawing.Image)
        Me.cmdLoad.PressedImage = CType(resources.GetObject("cmdLoad.PressedImage"), System.Drawing.Image)
        Me.cmdLoad.Size = New System.Drawing.Size(72, 32)
        Me.cmdLoad.SizeMode = VbPowerPack.ImageButtonSizeMode.Strech
        Me.cmdLoad.TabIndex = 9
        Me.cmdLoad.Text = "Load"
        Me.cmdLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chbFilterDate
        '
        Me.chbFilterDate.BackColor = System.Drawing.Color.Transparent
        Me.chbFilterDate.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFilterDate.ForeColor = System.Drawing.Color.White
        Me.chbFilterDate.Location = New System.Drawing.Point(8, 56)
        Me.chbFilterDate.Name = "chbFilterDate"
        Me.chbFilterDate.Size = New System.Drawing.Size(96, 24)
        Me.chbFilterDate.TabIndex = 5
        Me.chbFilterDate.Text = "Filter Date"
        '
        'dtpFilterDate
        '
        Me.dtpFilterDate.CustomFormat = "dd MMMM yyyy"
        Me.dtpFilterDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFilterDate.Location = New System.Drawing.Point(104, 56)
        Me.dtpFilterDate.Name = "dtpFilterDate"
        Me.dtpFilterDate.Size = New System.Drawing.Size(136, 20)
        Me.dtpFilterDate.TabIndex = 3
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdChangeTagNo, Me.cmdSep2, Me.cmdUnTag, Me.cmdTag, Me.cmdSep3, Me.cmbLoadAll, Me.cmdSep4, Me.cmdDeleteItem, Me.comSep5, Me.cmdPrint, Me.cmdSep6, Me.cmdPrintPreview, Me.cmdSep7})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(720, 39)
        Me.CommandBar1.TabIndex = 2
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
        'cmdChangeTagNo
        '
        Me.cmdChangeTagNo.PadHorizontal = 10
        Me.cmdChangeTagNo.ShowText = True
        Me.cmdChangeTagNo.Text = "Swop Tag"
        '
        'cmdUnTag
        '
        Me.cmdUnTag.PadHorizontal = 10
        Me.cmdUnTag.ShowText = True
        Me.cmdUnTag.Text = "Un-Tag"
        '
        'cmdTag
        '
        Me.cmdTag.PadHorizontal = 15
        Me.cmdTag.ShowText = True
        Me.cmdTag.Text = "Tag"
        '
        'cmbLoadAll
        '
        Me.cmbLoadAll.PadHorizontal = 15
        Me.cmbLoadAll.ShowText = True
        Me.cmbLoadAll.Text = "Load All"
        '
        'cmdDeleteItem
        '
        Me.cmdDeleteItem.Image = CType(resources.GetObject("cmdDeleteItem.Image"), System.Drawing.Image)
        Me.cmdDeleteItem.PadHorizontal = 10
        Me.cmdDeleteItem.ShowText = True
        Me.cmdDeleteItem.Text = "Delete"
        '
        'comSep5
        '
        Me.comSep5.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.PadHorizontal = 10
        Me.cmdPrint.ShowText = True
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.Visible = False
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.PadHorizontal = 10
        Me.cmdPrintPreview.ShowText = True
        Me.cmdPrintPreview.Text = "Print Preview"
        '
        'lstviewReservations
        '
        Me.lstviewReservations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewReservations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmItemType, Me.colmTagNo, Me.colmTitle, Me.colmDate, Me.colmCustomer, Me.colmCustCell, Me.colmItemNo2, Me.colmCustRef, Me.colmRentalStatus, Me.colmTagged})
        Me.lstviewReservations.ContextMenu = Me.cntxtMnuGrid
        Me.lstviewReservations.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewReservations.FullRowSelect = True
        Me.lstviewReservations.GridLines = True
        Me.lstviewReservations.LargeImageList = Me.imgList_Icons
        Me.lstviewReservations.Location = New System.Drawing.Point(0, 88)
        Me.lstviewReservations.Name = "lstviewReservations"
        Me.lstviewReservations.Size = New System.Drawing.Size(718, 296)
        Me.lstviewReservations.SmallImageList = Me.imgList_Icons
        Me.lstviewReservations.StateImageList = Me.imgList_Icons
        Me.lstviewReservations.TabIndex = 1
        Me.lstviewReservations.View = System.Windows.Forms.View.Details
        '
        'colmItemType
        '
        Me.colmItemType.Text = "Item Type"
        Me.colmItemType.Width = 77
        '
        'colmTagNo
        '
        Me.colmTagNo.Text = "Tag"
        Me.colmTagNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTagNo.Width = 62
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 123
        '
        'colmDate
        '
        Me.colmDate.Text = "Reserve Date"
        Me.colmDate.Width = 118
        '
        'colmCustomer
        '
        Me.colmCustomer.Text = "Customer"
        Me.colmCustomer.Width = 149
        '
        'colmCustCell
        '
        Me.colmCustCell.Text = "Cell No"
        Me.colmCustCell.Width = 88
        '
        'colmItemNo2
        '
        Me.colmItemNo2.Text = "Item No."
        Me.colmItemNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmItemNo2.Width = 70
        '
        'colmCustRef
        '
        Me.colmCustRef.Text = "Customer No."
        Me.colmCustRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCustRef.Width = 91
        '
        'colmRentalStatus
        '
        Me.colmRentalStatus.Text = "Current Rental Status"
        Me.colmRentalStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentalStatus.Width = 100
        '
        'colmTagged
        '
        Me.colmTagged.Text = "Tagged"
        Me.colmTagged.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cntxtMnuGrid
        '
        Me.cntxtMnuGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDeleteItem})
        '
        'mnuDeleteItem
        '
        Me.mnuDeleteItem.Index = 0
        Me.mnuDeleteItem.Text = "Delete Reservation"
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'OleDbDA_FilterDate
        '
        Me.OleDbDA_FilterDate.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA_FilterDate.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_RESERVATIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("RESERVE_DTE", "RESERVE_DTE"), New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_SURNAME", "CUST_SURNAME"), New System.Data.Common.DataColumnMapping("CUST_CELL_TEL", "CUST_CELL_TEL"), New System.Data.Common.DataColumnMapping("ITEM_TYPE", "ITEM_TYPE"), New System.Data.Common.DataColumnMapping("ITEM_REF", "ITEM_REF"), New System.Data.Common.DataColumnMapping("ITEM_RENTL_STATUS", "ITEM_RENTL_STATUS"), New System.Data.Common.DataColumnMapping("TITLE", "TITLE"), New System.Data.Common.DataColumnMapping("RESERVE_STATUS", "RESERVE_STATUS"), New System.Data.Common.DataColumnMapping("TAGGED", "TAGGED"), New System.Data.Common.DataColumnMapping("LAST_UPD_PSN", "LAST_UPD_PSN"), New System.Data.Common.DataColumnMapping("LAST_UPD_DTE", "LAST_UPD_DTE")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE" & _
            "_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_T" & _
            "EL, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_RE" & _
            "NTL_STATUS, VJ_RENTAL_ITEMS.TITLE, VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIO" & _
            "NS.TAGGED, VJ_RESERVATIONS.LAST_UPD_PSN, VJ_RESERVATIONS.LAST_UPD_DTE FROM ((VJ_" & _
            "RESERVATIONS INNER JOIN VJ_CUSTOMERS ON VJ_RESERVATIONS.CUST_REF = VJ_CUSTOMERS." & _
            "CUST_REF) INNER JOIN VJ_RENTAL_ITEMS ON VJ_RESERVATIONS.ITEM_ID = VJ_RENTAL_ITEM" & _
            "S.ITEM_ID) WHERE (VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED') AND (VJ_RESERVATI" & _
            "ONS.RESERVE_DTE = ?) ORDER BY VJ_RESERVATIONS.RESERVE_DTE"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RESERVE_DTE"))
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" & _
            "ocking Mode=1;Jet OLEDB:Database Password=<database password>;Data Source=""C:\Program Files\V" & _
            "ideo Junky\Database\VideoJunky_Database.mdb"";Password=;Jet OLEDB:Engine Type=5;" & _
            "Jet OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLE" & _
            "DB:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Read;Jet OLEDB" & _
            ":New Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't C" & _
            "opy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User " & _
            "ID=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'ImgVJ2006
        '
        Me.ImgVJ2006.Image = CType(resources.GetObject("ImgVJ2006.Image"), System.Drawing.Image)
        '
        'OleDbDA_DeleteCommand
        '
        Me.OleDbDA_DeleteCommand.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDA_DeleteCommand.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDA_DeleteCommand.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDA_DeleteCommand.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_RESERVATIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("VJ_CUST_REF", "VJ_CUST_REF"), New System.Data.Common.DataColumnMapping("VJ_LAST_UPD_DTE", "VJ_LAST_UPD_DTE"), New System.Data.Common.DataColumnMapping("VJ_LAST_UPD_PSN", "VJ_LAST_UPD_PSN"), New System.Data.Common.DataColumnMapping("VJ_RESERVE_DTE", "VJ_RESERVE_DTE"), New System.Data.Common.DataColumnMapping("VJ_RESERVE_STATUS", "VJ_RESERVE_STATUS")})})
        Me.OleDbDA_DeleteCommand.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM VJ_RESERVATIONS WHERE (ITEM_ID = ?) AND (CUST_REF = ?) AND (RESERVE_D" & _
            "TE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_REF", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CUST_REF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RESERVE_DTE", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO VJ_RESERVATIONS(ITEM_ID, VJ_CUST_REF, VJ_LAST_UPD_DTE, VJ_LAST_UPD_PS" & _
            "N, VJ_RESERVE_DTE, VJ_RESERVE_STATUS) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VJ_CUST_REF", System.Data.OleDb.OleDbType.[Integer], 0, "VJ_CUST_REF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VJ_LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "VJ_LAST_UPD_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VJ_LAST_UPD_PSN", System.Data.OleDb.OleDbType.VarWChar, 20, "VJ_LAST_UPD_PSN"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VJ_RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "VJ_RESERVE_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VJ_RESERVE_STATUS", System.Data.OleDb.OleDbType.VarWChar, 10, "VJ_RESERVE_STATUS"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ITEM_ID, VJ_CUST_REF, VJ_LAST_UPD_DTE, VJ_LAST_UPD_PSN, VJ_RESERVE_DTE, VJ" & _
            "_RESERVE_STATUS FROM VJ_RESERVATIONS"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE VJ_RESERVATIONS SET TAGGED = ? WHERE (RESERVE_DTE = ?) AND (ITEM_ID = ?) A" & _
            "ND (CUST_REF = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TAGGED", System.Data.OleDb.OleDbType.[Boolean], 2, "TAGGED"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RESERVE_DTE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CUST_REF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CUST_REF", System.Data.DataRowVersion.Original, Nothing))
        '
        'DS_AllVideoJunky1
        '
        Me.DS_AllVideoJunky1.DataSetName = "DS_AllVideoJunky"
        Me.DS_AllVideoJunky1.Locale = New System.Globalization.CultureInfo("en-ZA")
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmReservations_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(720, 382)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_ViewEdit_Reservation.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReservations_Edit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View/Edit Reservations"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_AllVideoJunky1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
