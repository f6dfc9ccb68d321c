<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoidTrans_SelectSaleTrans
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents colmNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTax As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTotalAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedBy As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedDte As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmPaymentType As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstviewSaleTrans As System.Windows.Forms.ListView
    Friend WithEvents colmTransDte As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSubTotal As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents OleDA_Sales As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dtpDateFilter As System.Windows.Forms.DateTimePicker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmVoidTrans_SelectSaleTrans))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.lstviewSaleTrans = New System.Windows.Forms.ListView
        Me.colmNumber = New System.Windows.Forms.ColumnHeader
        Me.colmTransDte = New System.Windows.Forms.ColumnHeader
        Me.colmPaymentType = New System.Windows.Forms.ColumnHeader
        Me.colmSubTotal = New System.Windows.Forms.ColumnHeader
        Me.colmTax = New System.Windows.Forms.ColumnHeader
        Me.colmTotalAmount = New System.Windows.Forms.ColumnHeader
        Me.colmCreatedBy = New System.Windows.Forms.ColumnHeader
        Me.colmCreatedDte = New System.Windows.Forms.ColumnHeader
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.dtpDateFilter = New System.Windows.Forms.DateTimePicker
        Me.OleDA_Sales = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(699, 37)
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
        'lstviewSaleTrans
        '
        Me.lstviewSaleTrans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewSaleTrans.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmNumber, Me.colmTransDte, Me.colmPaymentType, Me.colmSubTotal, Me.colmTax, Me.colmTotalAmount, Me.colmCreatedBy, Me.colmCreatedDte})
        Me.lstviewSaleTrans.FullRowSelect = True
        Me.lstviewSaleTrans.GridLines = True
        Me.lstviewSaleTrans.Location = New System.Drawing.Point(0, 72)
        Me.lstviewSaleTrans.Name = "lstviewSaleTrans"
        Me.lstviewSaleTrans.Size = New System.Drawing.Size(704, 352)
        Me.lstviewSaleTrans.TabIndex = 1
        Me.lstviewSaleTrans.View = System.Windows.Forms.View.Details
        '
        'colmNumber
        '
        Me.colmNumber.Text = "Number"
        Me.colmNumber.Width = 62
        '
        'colmTransDte
        '
        Me.colmTransDte.Text = "Transaction Date"
        Me.colmTransDte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTransDte.Width = 122
        '
        'colmPaymentType
        '
        Me.colmPaymentType.Text = "Payment Type"
        Me.colmPaymentType.Width = 89
        '
        'colmSubTotal
        '
        Me.colmSubTotal.Text = "SubTotal"
        Me.colmSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmSubTotal.Width = 69
        '
        'colmTax
        '
        Me.colmTax.Text = "Tax"
        Me.colmTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTax.Width = 63
        '
        'colmTotalAmount
        '
        Me.colmTotalAmount.Text = "Total Amount"
        Me.colmTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTotalAmount.Width = 88
        '
        'colmCreatedBy
        '
        Me.colmCreatedBy.Text = "Created By"
        Me.colmCreatedBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCreatedBy.Width = 97
        '
        'colmCreatedDte
        '
        Me.colmCreatedDte.Text = "Created DateTime"
        Me.colmCreatedDte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCreatedDte.Width = 109
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.lstviewSaleTrans)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 37)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(699, 419)
        Me.BlendPanel1.TabIndex = 4
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.dtpDateFilter)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(224, 56)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Select the Transaction Date"
        '
        'dtpDateFilter
        '
        Me.dtpDateFilter.CustomFormat = "dd/MM/yy"
        Me.dtpDateFilter.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateFilter.Location = New System.Drawing.Point(8, 24)
        Me.dtpDateFilter.Name = "dtpDateFilter"
        Me.dtpDateFilter.Size = New System.Drawing.Size(208, 20)
        Me.dtpDateFilter.TabIndex = 2
        '
        'OleDA_Sales
        '
        Me.OleDA_Sales.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDA_Sales.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDA_Sales.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDA_Sales.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VJ_PROD_SALES_HEADER", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LAST_UPD_DTE", "LAST_UPD_DTE"), New System.Data.Common.DataColumnMapping("LAST_UPD_PSN", "LAST_UPD_PSN"), New System.Data.Common.DataColumnMapping("PAYMENT_TYPE", "PAYMENT_TYPE"), New System.Data.Common.DataColumnMapping("SALE_DATE", "SALE_DATE"), New System.Data.Common.DataColumnMapping("SALE_ID", "SALE_ID"), New System.Data.Common.DataColumnMapping("SUBTOTAL", "SUBTOTAL"), New System.Data.Common.DataColumnMapping("TAX", "TAX"), New System.Data.Common.DataColumnMapping("TOTAL_AMOUNT", "TOTAL_AMOUNT")})})
        Me.OleDA_Sales.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM VJ_PROD_SALES_HEADER WHERE (SALE_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Registry Path=;Data Source=""C:\Program Files\Video Junky\Database\Video" & _
            "Junky_Database.mdb"";Jet OLEDB:System database=;Jet OLEDB:Global Bulk Transaction" & _
            "s=1;Jet OLEDB:Don't Copy Locale on Compact=False;User ID=Admin;Provider=""Micros" & _
            "oft.Jet.OLEDB.4.0"";Jet OLEDB:Database Locking Mode=1;Jet OLEDB:SFP=False;Jet OLE" & _
            "DB:Encrypt Database=False;Jet OLEDB:Create System Database=False;Jet OLEDB:Compa" & _
            "ct Without Replica Repair=False;Jet OLEDB:Global Partial Bulk Ops=2;Mode=Share D" & _
            "eny None;Extended Properties=;Jet OLEDB:Engine Type=5"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO VJ_PROD_SALES_HEADER(LAST_UPD_DTE, LAST_UPD_PSN, PAYMENT_TYPE, SALE_D" & _
            "ATE, SUBTOTAL, TAX, TOTAL_AMOUNT) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_PSN", System.Data.OleDb.OleDbType.VarWChar, 50, "LAST_UPD_PSN"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PAYMENT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_TYPE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SALE_DATE", System.Data.OleDb.OleDbType.DBDate, 0, "SALE_DATE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SUBTOTAL", System.Data.OleDb.OleDbType.Currency, 0, "SUBTOTAL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TAX", System.Data.OleDb.OleDbType.Currency, 0, "TAX"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TOTAL_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "TOTAL_AMOUNT"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT LAST_UPD_DTE, LAST_UPD_PSN, PAYMENT_TYPE, SALE_DATE, SALE_ID, SUBTOTAL, TA" & _
            "X, TOTAL_AMOUNT FROM VJ_PROD_SALES_HEADER WHERE (SALE_DATE = ?)"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SALE_DATE", System.Data.OleDb.OleDbType.DBDate, 0, "SALE_DATE"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE VJ_PROD_SALES_HEADER SET LAST_UPD_DTE = ?, LAST_UPD_PSN = ?, PAYMENT_TYPE " & _
            "= ?, SALE_DATE = ?, SUBTOTAL = ?, TAX = ?, TOTAL_AMOUNT = ? WHERE (SALE_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_PSN", System.Data.OleDb.OleDbType.VarWChar, 50, "LAST_UPD_PSN"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PAYMENT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_TYPE"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SALE_DATE", System.Data.OleDb.OleDbType.DBDate, 0, "SALE_DATE"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SUBTOTAL", System.Data.OleDb.OleDbType.Currency, 0, "SUBTOTAL"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TAX", System.Data.OleDb.OleDbType.Currency, 0, "TAX"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TOTAL_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "TOTAL_AMOUNT"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SALE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SALE_ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmVoidTrans_SelectSaleTrans
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(699, 456)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_Void_Prod_Sale.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVoidTrans_SelectSaleTrans"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Sale Transaction"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
