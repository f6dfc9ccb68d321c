<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservations_Edit_ChangeTag
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReservations_Edit_ChangeTag))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSwop = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.lstviewRentalItems = New System.Windows.Forms.ListView
        Me.colmType = New System.Windows.Forms.ColumnHeader
        Me.colmRentalTitle = New System.Windows.Forms.ColumnHeader
        Me.colmTagNumber = New System.Windows.Forms.ColumnHeader
        Me.colmStatus = New System.Windows.Forms.ColumnHeader
        Me.colmItemNo = New System.Windows.Forms.ColumnHeader
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.OleDbDA_BookingCheck = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDA_Swop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSwop, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(530, 39)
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
        'cmdSwop
        '
        Me.cmdSwop.Image = CType(resources.GetObject("cmdSwop.Image"), System.Drawing.Image)
        Me.cmdSwop.PadHorizontal = 10
        Me.cmdSwop.ShowText = True
        Me.cmdSwop.Text = "Swop"
        '
        'lstviewRentalItems
        '
        Me.lstviewRentalItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmType, Me.colmRentalTitle, Me.colmTagNumber, Me.colmStatus, Me.colmItemNo})
        Me.lstviewRentalItems.FullRowSelect = True
        Me.lstviewRentalItems.GridLines = True
        Me.lstviewRentalItems.LargeImageList = Me.imgList_Icons
        Me.lstviewRentalItems.Location = New System.Drawing.Point(0, 40)
        Me.lstviewRentalItems.MultiSelect = False
        Me.lstviewRentalItems.Name = "lstviewRentalItems"
        Me.lstviewRentalItems.Size = New System.Drawing.Size(528, 176)
        Me.lstviewRentalItems.SmallImageList = Me.imgList_Icons
        Me.lstviewRentalItems.StateImageList = Me.imgList_Icons
        Me.lstviewRentalItems.TabIndex = 1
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
        Me.colmRentalTitle.Width = 163
        '
        'colmTagNumber
        '
        Me.colmTagNumber.Text = "Tag No."
        Me.colmTagNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTagNumber.Width = 86
        '
        'colmStatus
        '
        Me.colmStatus.Text = "Status"
        Me.colmStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmStatus.Width = 88
        '
        'colmItemNo
        '
        Me.colmItemNo.Text = "Item No."
        Me.colmItemNo.Width = 74
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'OleDbDA_BookingCheck
        '
        Me.OleDbDA_BookingCheck.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA_BookingCheck.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_RESERVATIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("RESERVE_DTE", "RESERVE_DTE"), New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_SURNAME", "CUST_SURNAME"), New System.Data.Common.DataColumnMapping("CUST_CELL_TEL", "CUST_CELL_TEL")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE" & _
            "_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_CELL_" & _
            "TEL, VJ_RESERVATIONS.TAGGED FROM (VJ_RESERVATIONS INNER JOIN VJ_CUSTOMERS ON VJ_" & _
            "RESERVATIONS.CUST_REF = VJ_CUSTOMERS.CUST_REF) WHERE (VJ_RESERVATIONS.ITEM_ID =" & _
            " ?) AND (VJ_RESERVATIONS.RESERVE_DTE = ?) AND (VJ_RESERVATIONS.RESERVE_STATUS = " & _
            "'RESERVED')"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RESERVE_DTE"))
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" & _
            "ocking Mode=1;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=""C:\Program Files\V" & _
            "ideo Junky\Database\VideoJunky_Database.mdb"";Password=;Jet OLEDB:Engine Type=5;" & _
            "Jet OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLE" & _
            "DB:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Read;Jet OLEDB" & _
            ":New Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't C" & _
            "opy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User " & _
            "ID=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'OleDbDA_Swop
        '
        Me.OleDbDA_Swop.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDA_Swop.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDA_Swop.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDA_Swop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_RESERVATIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("LAST_UPD_DTE", "LAST_UPD_DTE"), New System.Data.Common.DataColumnMapping("LAST_UPD_PSN", "LAST_UPD_PSN"), New System.Data.Common.DataColumnMapping("RESERVE_DTE", "RESERVE_DTE"), New System.Data.Common.DataColumnMapping("RESERVE_STATUS", "RESERVE_STATUS"), New System.Data.Common.DataColumnMapping("TAGGED", "TAGGED")})})
        Me.OleDbDA_Swop.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM VJ_RESERVATIONS WHERE (CUST_REF = ?) AND (ITEM_ID = ?) AND (RESERVE_D" & _
            "TE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CUST_REF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CUST_REF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RESERVE_DTE", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO VJ_RESERVATIONS(CUST_REF, ITEM_ID, LAST_UPD_DTE, LAST_UPD_PSN, RESERV" & _
            "E_DTE, RESERVE_STATUS, TAGGED) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_REF", System.Data.OleDb.OleDbType.[Integer], 0, "CUST_REF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_PSN", System.Data.OleDb.OleDbType.VarWChar, 20, "LAST_UPD_PSN"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RESERVE_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RESERVE_STATUS", System.Data.OleDb.OleDbType.VarWChar, 10, "RESERVE_STATUS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TAGGED", System.Data.OleDb.OleDbType.[Boolean], 2, "TAGGED"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT CUST_REF, ITEM_ID, LAST_UPD_DTE, LAST_UPD_PSN, RESERVE_DTE, RESERVE_STATUS" & _
            ", TAGGED FROM VJ_RESERVATIONS"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE VJ_RESERVATIONS SET ITEM_ID = ?, LAST_UPD_DTE = ?, TAGGED = FALSE, LAST_UP" & _
            "D_PSN = 'ZT' WHERE (CUST_REF = ?) AND (ITEM_ID = ?) AND (RESERVE_DTE = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, "ITEM_ID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CUST_REF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CUST_REF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ITEM_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ITEM_ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RESERVE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RESERVE_DTE", System.Data.DataRowVersion.Original, Nothing))
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmReservations_Edit_ChangeTag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(530, 216)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.lstviewRentalItems)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_ViewEdit_Reservation.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReservations_Edit_ChangeTag"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Swop Tag"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents colmTagNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents colmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cmdSwop As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lstviewRentalItems As System.Windows.Forms.ListView
    Friend WithEvents colmRentalTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents OleDbDA_Swop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents colmItemNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbDA_BookingCheck As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand

End Class
