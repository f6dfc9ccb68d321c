Option Strict Off
Option Explicit On

Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    '#####################################[ DESIGNER GENERATED CODE ]################################

    ' NOTE: the following procedure is required by the windows form designer
    ' it can be modified using the windows form designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReportManager))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CommandBar7 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdLoadReport = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdRentals = New VbPowerPack.ImageButton
        Me.cmdReservations = New VbPowerPack.ImageButton
        Me.cmdCusReports = New VbPowerPack.ImageButton
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdTransactions = New VbPowerPack.ImageButton
        Me.panelProgress = New System.Windows.Forms.Panel
        Me.lblBusyMsg = New System.Windows.Forms.Label
        Me.pgbar1 = New System.Windows.Forms.ProgressBar
        Me.trvReportList = New System.Windows.Forms.TreeView
        Me.cmdRevenue = New VbPowerPack.ImageButton
        Me.ImageButton4 = New VbPowerPack.ImageButton
        Me.imgBK = New NETXP.Components.ImageStore(Me.components)
        Me.imgSelected = New NETXP.Components.ImageStore(Me.components)
        Me.imgHover = New NETXP.Components.ImageStore(Me.components)
        Me.Ds_Customers_AllCustomers1 = New Video_Junky_2006.ds_Customers_AllCustomers
        Me.DS_AllVideoJunky1 = New Video_Junky_2006.DS_AllVideoJunky
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        CType(Me.CommandBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.panelProgress.SuspendLayout()
        CType(Me.Ds_Customers_AllCustomers1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_AllVideoJunky1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(35, 35)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'CommandBar7
        '
        Me.CommandBar7.AllowTearOff = False
        Me.CommandBar7.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CommandBar7.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar7.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar7.EnableCustomize = False
        Me.CommandBar7.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar7.FullRow = True
        Me.CommandBar7.ID = 26018
        Me.CommandBar7.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdLoadReport})
        Me.CommandBar7.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar7.Margins.Bottom = 1
        Me.CommandBar7.Margins.Left = 1
        Me.CommandBar7.Margins.Right = 1
        Me.CommandBar7.Margins.Top = 1
        Me.CommandBar7.Name = "CommandBar7"
        Me.CommandBar7.Size = New System.Drawing.Size(650, 39)
        Me.CommandBar7.TabIndex = 0
        Me.CommandBar7.TabStop = False
        Me.CommandBar7.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdLoadReport
        '
        Me.cmdLoadReport.Image = CType(resources.GetObject("cmdLoadReport.Image"), System.Drawing.Image)
        Me.cmdLoadReport.PadHorizontal = 10
        Me.cmdLoadReport.ShowText = True
        Me.cmdLoadReport.Text = "Load Report"
        '
        'cmdRentals
        '
        Me.cmdRentals.BackColor = System.Drawing.Color.Transparent
        Me.cmdRentals.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRentals.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRentals.DisabledImage = CType(resources.GetObject("cmdRentals.DisabledImage"), System.Drawing.Image)
        Me.cmdRentals.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRentals.ForeColor = System.Drawing.Color.White
        Me.cmdRentals.HoverImage = CType(resources.GetObject("cmdRentals.HoverImage"), System.Drawing.Image)
        Me.cmdRentals.Location = New System.Drawing.Point(0, 56)
        Me.cmdRentals.Name = "cmdRentals"
        Me.cmdRentals.NormalImage = CType(resources.GetObject("cmdRentals.NormalImage"), System.Drawing.Image)
        Me.cmdRentals.PressedImage = CType(resources.GetObject("cmdRentals.PressedImage"), System.Drawing.Image)
        Me.cmdRentals.ShowFocusRect = False
        Me.cmdRentals.Size = New System.Drawing.Size(152, 56)
        Me.cmdRentals.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdRentals.TabIndex = 3
        Me.cmdRentals.Text = "Rentals"
        Me.cmdRentals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdReservations
        '
        Me.cmdReservations.BackColor = System.Drawing.Color.Transparent
        Me.cmdReservations.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdReservations.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdReservations.DisabledImage = CType(resources.GetObject("cmdReservations.DisabledImage"), System.Drawing.Image)
        Me.cmdReservations.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReservations.ForeColor = System.Drawing.Color.White
        Me.cmdReservations.HoverImage = CType(resources.GetObject("cmdReservations.HoverImage"), System.Drawing.Image)
        Me.cmdReservations.Location = New System.Drawing.Point(0, 112)
        Me.cmdReservations.Name = "cmdReservations"
        Me.cmdReservations.NormalImage = CType(resources.GetObject("cmdReservations.NormalImage"), System.Drawing.Image)
        Me.cmdReservations.PressedImage = CType(resources.GetObject("cmdReservations.PressedImage"), System.Drawing.Image)
        Me.cmdReservations.ShowFocusRect = False
        Me.cmdReservations.Size = New System.Drawing.Size(152, 56)
        Me.cmdReservations.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdReservations.TabIndex = 4
        Me.cmdReservations.Text = "Reservations"
        Me.cmdReservations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCusReports
        '
        Me.cmdCusReports.BackColor = System.Drawing.Color.Transparent
        Me.cmdCusReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCusReports.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCusReports.DisabledImage = CType(resources.GetObject("cmdCusReports.DisabledImage"), System.Drawing.Image)
        Me.cmdCusReports.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCusReports.ForeColor = System.Drawing.Color.White
        Me.cmdCusReports.HoverImage = CType(resources.GetObject("cmdCusReports.HoverImage"), System.Drawing.Image)
        Me.cmdCusReports.Location = New System.Drawing.Point(0, 0)
        Me.cmdCusReports.Name = "cmdCusReports"
        Me.cmdCusReports.NormalImage = CType(resources.GetObject("cmdCusReports.NormalImage"), System.Drawing.Image)
        Me.cmdCusReports.PressedImage = CType(resources.GetObject("cmdCusReports.PressedImage"), System.Drawing.Image)
        Me.cmdCusReports.ShowFocusRect = False
        Me.cmdCusReports.Size = New System.Drawing.Size(152, 56)
        Me.cmdCusReports.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdCusReports.TabIndex = 1
        Me.cmdCusReports.Text = "Customers"
        Me.cmdCusReports.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        Me.BlendPanel1.Controls.Add(Me.cmdTransactions)
        Me.BlendPanel1.Controls.Add(Me.panelProgress)
        Me.BlendPanel1.Controls.Add(Me.trvReportList)
        Me.BlendPanel1.Controls.Add(Me.cmdRentals)
        Me.BlendPanel1.Controls.Add(Me.cmdReservations)
        Me.BlendPanel1.Controls.Add(Me.cmdCusReports)
        Me.BlendPanel1.Controls.Add(Me.cmdRevenue)
        Me.BlendPanel1.Controls.Add(Me.ImageButton4)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(650, 353)
        Me.BlendPanel1.TabIndex = 14
        '
        'cmdTransactions
        '
        Me.cmdTransactions.BackColor = System.Drawing.Color.Transparent
        Me.cmdTransactions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTransactions.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdTransactions.DisabledImage = CType(resources.GetObject("cmdTransactions.DisabledImage"), System.Drawing.Image)
        Me.cmdTransactions.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTransactions.ForeColor = System.Drawing.Color.White
        Me.cmdTransactions.HoverImage = CType(resources.GetObject("cmdTransactions.HoverImage"), System.Drawing.Image)
        Me.cmdTransactions.Location = New System.Drawing.Point(0, 168)
        Me.cmdTransactions.Name = "cmdTransactions"
        Me.cmdTransactions.NormalImage = CType(resources.GetObject("cmdTransactions.NormalImage"), System.Drawing.Image)
        Me.cmdTransactions.PressedImage = CType(resources.GetObject("cmdTransactions.PressedImage"), System.Drawing.Image)
        Me.cmdTransactions.ShowFocusRect = False
        Me.cmdTransactions.Size = New System.Drawing.Size(152, 56)
        Me.cmdTransactions.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdTransactions.TabIndex = 16
        Me.cmdTransactions.Text = "Transactions"
        Me.cmdTransactions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelProgress
        '
        Me.panelProgress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelProgress.BackColor = System.Drawing.Color.White
        Me.panelProgress.Controls.Add(Me.lblBusyMsg)
        Me.panelProgress.Controls.Add(Me.pgbar1)
        Me.panelProgress.Location = New System.Drawing.Point(152, 0)
        Me.panelProgress.Name = "panelProgress"
        Me.panelProgress.Size = New System.Drawing.Size(496, 358)
        Me.panelProgress.TabIndex = 15
        Me.panelProgress.Visible = False
        '
        'lblBusyMsg
        '
        Me.lblBusyMsg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblBusyMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblBusyMsg.Location = New System.Drawing.Point(56, 160)
        Me.lblBusyMsg.Name = "lblBusyMsg"
        Me.lblBusyMsg.Size = New System.Drawing.Size(376, 24)
        Me.lblBusyMsg.TabIndex = 1
        Me.lblBusyMsg.Text = "Loading, Please Wait... "
        Me.lblBusyMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgbar1
        '
        Me.pgbar1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pgbar1.Location = New System.Drawing.Point(56, 136)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(384, 24)
        Me.pgbar1.TabIndex = 0
        '
        'trvReportList
        '
        Me.trvReportList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvReportList.Cursor = System.Windows.Forms.Cursors.Default
        Me.trvReportList.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvReportList.ForeColor = System.Drawing.Color.Gray
        Me.trvReportList.FullRowSelect = True
        Me.trvReportList.ImageList = Me.ImageList1
        Me.trvReportList.Location = New System.Drawing.Point(152, 0)
        Me.trvReportList.Name = "trvReportList"
        Me.trvReportList.Size = New System.Drawing.Size(496, 350)
        Me.trvReportList.TabIndex = 0
        '
        'cmdRevenue
        '
        Me.cmdRevenue.BackColor = System.Drawing.Color.Transparent
        Me.cmdRevenue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRevenue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRevenue.DisabledImage = CType(resources.GetObject("cmdRevenue.DisabledImage"), System.Drawing.Image)
        Me.cmdRevenue.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRevenue.ForeColor = System.Drawing.Color.White
        Me.cmdRevenue.HoverImage = CType(resources.GetObject("cmdRevenue.HoverImage"), System.Drawing.Image)
        Me.cmdRevenue.Location = New System.Drawing.Point(0, 224)
        Me.cmdRevenue.Name = "cmdRevenue"
        Me.cmdRevenue.NormalImage = CType(resources.GetObject("cmdRevenue.NormalImage"), System.Drawing.Image)
        Me.cmdRevenue.PressedImage = CType(resources.GetObject("cmdRevenue.PressedImage"), System.Drawing.Image)
        Me.cmdRevenue.ShowFocusRect = False
        Me.cmdRevenue.Size = New System.Drawing.Size(152, 56)
        Me.cmdRevenue.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdRevenue.TabIndex = 5
        Me.cmdRevenue.Text = "Revenue"
        Me.cmdRevenue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageButton4
        '
        Me.ImageButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ImageButton4.BackColor = System.Drawing.Color.Transparent
        Me.ImageButton4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImageButton4.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ImageButton4.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImageButton4.ForeColor = System.Drawing.Color.White
        Me.ImageButton4.Location = New System.Drawing.Point(0, 280)
        Me.ImageButton4.Name = "ImageButton4"
        Me.ImageButton4.NormalImage = CType(resources.GetObject("ImageButton4.NormalImage"), System.Drawing.Image)
        Me.ImageButton4.Size = New System.Drawing.Size(152, 72)
        Me.ImageButton4.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.ImageButton4.TabIndex = 1
        Me.ImageButton4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgBK
        '
        Me.imgBK.Image = CType(resources.GetObject("imgBK.Image"), System.Drawing.Image)
        '
        'imgSelected
        '
        Me.imgSelected.Image = CType(resources.GetObject("imgSelected.Image"), System.Drawing.Image)
        '
        'imgHover
        '
        Me.imgHover.Image = CType(resources.GetObject("imgHover.Image"), System.Drawing.Image)
        '
        'Ds_Customers_AllCustomers1
        '
        Me.Ds_Customers_AllCustomers1.DataSetName = "ds_Customers_AllCustomers"
        Me.Ds_Customers_AllCustomers1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_AllVideoJunky1
        '
        Me.DS_AllVideoJunky1.DataSetName = "DS_AllVideoJunky"
        Me.DS_AllVideoJunky1.Locale = New System.Globalization.CultureInfo("en-ZA")
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Registry Path=;Data Source=""C:\Program Files\Video Junky\Database\Video" & _
            "Junky_Database.mdb"";Jet OLEDB:System database=;Jet OLEDB:Global Bulk Transaction" & _
            "s=1;Jet OLEDB:Don't Copy Locale on Compact=False;User ID=Admin;Provider=""Microso" & _
            "ft.Jet.OLEDB.4.0"";Jet OLEDB:Database Locking Mode=1;Jet OLEDB:SFP=False;Jet OLED" & _
            "B:Encrypt Database=False;Jet OLEDB:Create System Database=False;Jet OLEDB:Compac" & _
            "t Without Replica Repair=False;Jet OLEDB:Global Partial Bulk Ops=2;Mode=Share De" & _
            "ny None;Extended Properties=;Jet OLEDB:Engine Type=5"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "vw_Wishlists", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ACC_BAL", "ACC_BAL"), New System.Data.Common.DataColumnMapping("ACC_STATUS", "ACC_STATUS"), New System.Data.Common.DataColumnMapping("CUST_ADDRESS", "CUST_ADDRESS"), New System.Data.Common.DataColumnMapping("CUST_CELL_TEL", "CUST_CELL_TEL"), New System.Data.Common.DataColumnMapping("CUST_EMAIL", "CUST_EMAIL"), New System.Data.Common.DataColumnMapping("CUST_HOME_TEL", "CUST_HOME_TEL"), New System.Data.Common.DataColumnMapping("CUST_ID_NO", "CUST_ID_NO"), New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("CUST_SURNAME", "CUST_SURNAME"), New System.Data.Common.DataColumnMapping("RENTAL_TYPE", "RENTAL_TYPE"), New System.Data.Common.DataColumnMapping("RENTL_ID", "RENTL_ID"), New System.Data.Common.DataColumnMapping("TITLE", "TITLE"), New System.Data.Common.DataColumnMapping("TOTAL_COPIES", "TOTAL_COPIES"), New System.Data.Common.DataColumnMapping("TOTAL_IN", "TOTAL_IN"), New System.Data.Common.DataColumnMapping("WISHLIST_ID", "WISHLIST_ID")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ACC_BAL, ACC_STATUS, CUST_ADDRESS, CUST_CELL_TEL, CUST_EMAIL, CUST_HOME_TE" & _
            "L, CUST_ID_NO, CUST_NAME, CUST_REF, CUST_SURNAME, RENTAL_TYPE, RENTL_ID, TITLE, " & _
            "TOTAL_COPIES, TOTAL_IN, WISHLIST_ID FROM vw_Wishlists"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO vw_Wishlists(ACC_BAL, ACC_STATUS, CUST_ADDRESS, CUST_CELL_TEL, CUST_E" & _
            "MAIL, CUST_HOME_TEL, CUST_ID_NO, CUST_NAME, CUST_REF, CUST_SURNAME, RENTAL_TYPE," & _
            " RENTL_ID, TITLE, TOTAL_COPIES, TOTAL_IN) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ACC_BAL", System.Data.OleDb.OleDbType.Currency, 0, "ACC_BAL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ACC_STATUS", System.Data.OleDb.OleDbType.[Boolean], 2, "ACC_STATUS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "CUST_ADDRESS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_CELL_TEL", System.Data.OleDb.OleDbType.VarWChar, 50, "CUST_CELL_TEL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 255, "CUST_EMAIL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_HOME_TEL", System.Data.OleDb.OleDbType.VarWChar, 50, "CUST_HOME_TEL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_ID_NO", System.Data.OleDb.OleDbType.VarWChar, 100, "CUST_ID_NO"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CUST_NAME"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_REF", System.Data.OleDb.OleDbType.[Integer], 0, "CUST_REF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_SURNAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CUST_SURNAME"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RENTAL_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "RENTAL_TYPE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RENTL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "RENTL_ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TITLE", System.Data.OleDb.OleDbType.VarWChar, 255, "TITLE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TOTAL_COPIES", System.Data.OleDb.OleDbType.[Integer], 0, "TOTAL_COPIES"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TOTAL_IN", System.Data.OleDb.OleDbType.[Integer], 0, "TOTAL_IN"))
        '
        'frmReportManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(650, 392)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar7)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReportManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Manager"
        CType(Me.CommandBar7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.panelProgress.ResumeLayout(False)
        CType(Me.Ds_Customers_AllCustomers1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_AllVideoJunky1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    ''' <summary>
    ''' Rights are read only at load, so later changes leave the buttons unchanged while the window
    ''' stays open.
    ''' </summary>
    Private Sub frmReportManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The styling calls run before the rights are applied, so the Enabled values set below
        ' override anything those calls leave on the buttons.
        StyleXP(Me)
        Call SetColourScheme()

        ' Each area button follows its matching report right, so a button without the right stays
        ' disabled and shows its disabled image.
        cmdCusReports.Enabled = RptCust
        ' Only these five area buttons are gated by rights; ImageButton4 and the report tree keep
        ' their designer settings.
        cmdRentals.Enabled = RptRentals
        cmdReservations.Enabled = RptReserve
        cmdTransactions.Enabled = RptTrans
        ' Revenue has its own right, separate from Transactions, so either button can be enabled
        ' without the other.
        cmdRevenue.Enabled = RptRevenue


    End Sub

   
    ''' <summary>
    ''' Nothing is set on e, so this handler never cancels the close.
    ''' </summary>
    Private Sub frmReportManager_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

End Class
