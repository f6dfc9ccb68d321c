Imports System.Data.OleDb

Partial Public Class frmReportManager_CustParameters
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

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents grpPeriod As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents lblCellNumber As System.Windows.Forms.Label
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents cmdRunReport As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents OleDbConnection1 As OleDbConnection
    Friend WithEvents DS_AllVideoJunky1 As Video_Junky_2006.DS_AllVideoJunky
    Friend WithEvents OleDbDA As OleDbDataAdapter
    Friend WithEvents rdoSpecPeriod As RadioButton
    Friend WithEvents rdoLoadAll As RadioButton
    Friend WithEvents DS_ITEMS_RENTED_BY_CUST1 As Video_Junky_2006.DS_ITEMS_RENTED_BY_CUST
    Friend WithEvents cmdRunReport2 As Button
    Friend WithEvents cmdClose2 As Button
    Friend WithEvents OleDbSelectCommand1 As OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As OleDbCommand
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReportManager_CustParameters))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRunReport = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdRunReport2 = New System.Windows.Forms.Button
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblSurname = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblIDNumber = New System.Windows.Forms.Label
        Me.lblCellNumber = New System.Windows.Forms.Label
        Me.grpPeriod = New NETXP.Controls.XPGroupBox
        Me.rdoSpecPeriod = New System.Windows.Forms.RadioButton
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.rdoLoadAll = New System.Windows.Forms.RadioButton
        Me.cmdClose2 = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DS_AllVideoJunky1 = New Video_Junky_2006.DS_AllVideoJunky
        Me.OleDbDA = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_ITEMS_RENTED_BY_CUST1 = New Video_Junky_2006.DS_ITEMS_RENTED_BY_CUST
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.grpPeriod.SuspendLayout()
        CType(Me.DS_AllVideoJunky1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_ITEMS_RENTED_BY_CUST1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdRunReport, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(362, 39)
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
        'cmdRunReport
        '
        Me.cmdRunReport.Image = CType(resources.GetObject("cmdRunReport.Image"), System.Drawing.Image)
        Me.cmdRunReport.PadHorizontal = 10
        Me.cmdRunReport.ShowText = True
        Me.cmdRunReport.Text = "Run Report"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdRunReport2)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.grpPeriod)
        Me.BlendPanel1.Controls.Add(Me.cmdClose2)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(362, 313)
        Me.BlendPanel1.TabIndex = 3
        '
        'cmdRunReport2
        '
        Me.cmdRunReport2.Location = New System.Drawing.Point(384, 8)
        Me.cmdRunReport2.Name = "cmdRunReport2"
        Me.cmdRunReport2.TabIndex = 5
        Me.cmdRunReport2.Text = "Run Report"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.Controls.Add(Me.Label12)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.Label6)
        Me.XpGroupBox1.Controls.Add(Me.lblSurname)
        Me.XpGroupBox1.Controls.Add(Me.lblName)
        Me.XpGroupBox1.Controls.Add(Me.lblAddress)
        Me.XpGroupBox1.Controls.Add(Me.lblIDNumber)
        Me.XpGroupBox1.Controls.Add(Me.lblCellNumber)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.ForeColor = System.Drawing.Color.Black
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(344, 200)
        Me.XpGroupBox1.TabIndex = 4
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Customer"
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Location = New System.Drawing.Point(200, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(112, 112)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 6
        Me.picCustPhoto.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 23)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Cell Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ID Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Surname"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSurname
        '
        Me.lblSurname.BackColor = System.Drawing.Color.Transparent
        Me.lblSurname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurname.Location = New System.Drawing.Point(96, 56)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(96, 23)
        Me.lblSurname.TabIndex = 2
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(96, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(96, 23)
        Me.lblName.TabIndex = 1
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(96, 152)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(216, 40)
        Me.lblAddress.TabIndex = 2
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.Location = New System.Drawing.Point(96, 88)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(96, 23)
        Me.lblIDNumber.TabIndex = 1
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNumber
        '
        Me.lblCellNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblCellNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNumber.Location = New System.Drawing.Point(96, 120)
        Me.lblCellNumber.Name = "lblCellNumber"
        Me.lblCellNumber.Size = New System.Drawing.Size(96, 23)
        Me.lblCellNumber.TabIndex = 1
        Me.lblCellNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpPeriod
        '
        Me.grpPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.grpPeriod.Controls.Add(Me.rdoSpecPeriod)
        Me.grpPeriod.Controls.Add(Me.dtpFromDate)
        Me.grpPeriod.Controls.Add(Me.Label1)
        Me.grpPeriod.Controls.Add(Me.Label2)
        Me.grpPeriod.Controls.Add(Me.dtpToDate)
        Me.grpPeriod.Controls.Add(Me.rdoLoadAll)
        Me.grpPeriod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPeriod.Location = New System.Drawing.Point(8, 216)
        Me.grpPeriod.Name = "grpPeriod"
        Me.grpPeriod.Size = New System.Drawing.Size(344, 88)
        Me.grpPeriod.TabIndex = 0
        Me.grpPeriod.TabStop = False
        Me.grpPeriod.Text = "Period to Report"
        '
        'rdoSpecPeriod
        '
        Me.rdoSpecPeriod.Location = New System.Drawing.Point(16, 24)
        Me.rdoSpecPeriod.Name = "rdoSpecPeriod"
        Me.rdoSpecPeriod.TabIndex = 2
        Me.rdoSpecPeriod.Text = "Specific Period"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Location = New System.Drawing.Point(56, 56)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(128, 20)
        Me.dtpFromDate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(192, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "To"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpToDate
        '
        Me.dtpToDate.Location = New System.Drawing.Point(216, 56)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpToDate.TabIndex = 1
        '
        'rdoLoadAll
        '
        Me.rdoLoadAll.Checked = True
        Me.rdoLoadAll.Location = New System.Drawing.Point(128, 24)
        Me.rdoLoadAll.Name = "rdoLoadAll"
        Me.rdoLoadAll.Size = New System.Drawing.Size(128, 24)
        Me.rdoLoadAll.TabIndex = 2
        Me.rdoLoadAll.TabStop = True
        Me.rdoLoadAll.Text = "Load All"
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.Location = New System.Drawing.Point(384, 40)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.TabIndex = 5
        Me.cmdClose2.Text = "Close"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Registry Path=;Data Source=""C:\Program Files\Video Junky\Database\Video" & _
            "Junky_Database.mdb"";Jet OLEDB:System database=;Jet OLEDB:Global Bulk Transacti" & _
            "ons=1;Jet OLEDB:Don't Copy Locale on Compact=False;User ID=Admin;Provider=""Micr" & _
            "osoft.Jet.OLEDB.4.0"";Jet OLEDB:Database Locking Mode=0;Jet OLEDB:SFP=False;Jet O" & _
            "LEDB:Encrypt Database=False;Jet OLEDB:Create System Database=False;Jet OLEDB:Com" & _
            "pact Without Replica Repair=False;Jet OLEDB:Global Partial Bulk Ops=2;Mode=Share" & _
            " Deny None;Extended Properties=;Jet OLEDB:Engine Type=5"
        '
        'DS_AllVideoJunky1
        '
        Me.DS_AllVideoJunky1.DataSetName = "DS_AllVideoJunky"
        Me.DS_AllVideoJunky1.Locale = New System.Globalization.CultureInfo("en-ZA")
        '
        'OleDbDA
        '
        Me.OleDbDA.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDA.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "vw_CustomerFines", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ACC_BAL", "ACC_BAL"), New System.Data.Common.DataColumnMapping("ACC_STATUS", "ACC_STATUS"), New System.Data.Common.DataColumnMapping("CUST_DOB", "CUST_DOB"), New System.Data.Common.DataColumnMapping("CUST_ID_NO", "CUST_ID_NO"), New System.Data.Common.DataColumnMapping("CUST_NAME", "CUST_NAME"), New System.Data.Common.DataColumnMapping("CUST_REF", "CUST_REF"), New System.Data.Common.DataColumnMapping("CUST_SURNAME", "CUST_SURNAME"), New System.Data.Common.DataColumnMapping("FINE_AMNT", "FINE_AMNT"), New System.Data.Common.DataColumnMapping("FINE_ID", "FINE_ID"), New System.Data.Common.DataColumnMapping("ITEM_ID", "ITEM_ID"), New System.Data.Common.DataColumnMapping("LAST_UPD_DTE", "LAST_UPD_DTE"), New System.Data.Common.DataColumnMapping("LAST_UPD_PSN", "LAST_UPD_PSN"), New System.Data.Common.DataColumnMapping("PAID", "PAID"), New System.Data.Common.DataColumnMapping("PAID_DATE", "PAID_DATE"), New System.Data.Common.DataColumnMapping("REASON", "REASON"), New System.Data.Common.DataColumnMapping("RENTED_DTE", "RENTED_DTE"), New System.Data.Common.DataColumnMapping("RENTL_DUE_DTE", "RENTL_DUE_DTE"), New System.Data.Common.DataColumnMapping("RENTL_TRANS_ID", "RENTL_TRANS_ID")})})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO vw_CustomerFines(ACC_BAL, ACC_STATUS, CUST_DOB, CUST_ID_NO, CUST_NAME" & _
            ", CUST_REF, CUST_SURNAME, FINE_AMNT, ITEM_ID, LAST_UPD_DTE, LAST_UPD_PSN, PAID, " & _
            "PAID_DATE, REASON, RENTED_DTE, RENTL_DUE_DTE, RENTL_TRANS_ID) VALUES (?, ?, ?, ?, ?" & _
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ACC_BAL", System.Data.OleDb.OleDbType.Decimal, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ACC_BAL", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ACC_STATUS", System.Data.OleDb.OleDbType.Boolean, 2, "ACC_STATUS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_DOB", System.Data.OleDb.OleDbType.VarChar, 50, "CUST_DOB"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_ID_NO", System.Data.OleDb.OleDbType.VarChar, 100, "CUST_ID_NO"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_NAME", System.Data.OleDb.OleDbType.VarChar, 50, "CUST_NAME"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_REF", System.Data.OleDb.OleDbType.Integer, 0, "CUST_REF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_SURNAME", System.Data.OleDb.OleDbType.VarChar, 50, "CUST_SURNAME"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FINE_AMNT", System.Data.OleDb.OleDbType.Currency, 0, "FINE_AMNT"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ITEM_ID", System.Data.OleDb.OleDbType.Integer, 0, "ITEM_ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_PSN", System.Data.OleDb.OleDbType.VarWChar, 50, "LAST_UPD_PSN"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PAID", System.Data.OleDb.OleDbType.Boolean, 2, "PAID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PAID_DATE", System.Data.OleDb.OleDbType.DBDate, 0, "PAID_DATE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("REASON", System.Data.OleDb.OleDbType.VarWChar, 255, "REASON"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RENTED_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RENTED_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RENTL_DUE_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "RENTL_DUE_DTE"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RENTL_TRANS_ID", System.Data.OleDb.OleDbType.Integer, 0, "RENTL_TRANS_ID"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT DISTINCT VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_DU" & _
            "E_DTE, VJ_RENTAL_TRANS_FINES.FINE_ID, VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID, VJ_R" & _
            "ENTAL_TRANS_FINES.ITEM_ID, VJ_RENTAL_TRANS_FINES.FINE_AMNT, VJ_RENTAL_TRANS_FINE" & _
            "S.PAID, VJ_RENTAL_TRANS_FINES.REASON, VJ_RENTAL_TRANS_FINES.PAID_DATE, VJ_RENTAL" & _
            "_TRANS_FINES.LAST_UPD_PSN, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ" & _
            "_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_DOB, VJ_CUSTOMERS.ACC_STATUS, VJ_CUSTOME" & _
            "RS.ACC_BAL FROM (((VJ_RENTAL_TRANS_FINES LEFT OUTER JOIN VJ_RENTAL_TRANS_HEADER " & _
            "ON VJ_RENTAL_TRANS_FINES.RENTL_TRANS_ID = VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID)" & _
            " INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF = VJ_CUSTOMERS.CUST_R" & _
            "EF) LEFT OUTER JOIN VJ_RENTAL_TRANS_ITEMS ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_" & _
            "ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) WHERE (VJ_RENTAL_TRANS_FINES.LAST_UP" & _
            "D_DTE >= ?) AND (VJ_RENTAL_TRANS_FINES.LAST_UPD_DTE <= ?) AND (VJ_RENTAL_TRANS_F" & _
            "INES.CUST_REF = ?)"
        Me.OleDbSelectCommand1.Connection = VJDBConn
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LAST_UPD_DTE1", System.Data.OleDb.OleDbType.DBDate, 0, "LAST_UPD_DTE"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUST_REF", System.Data.OleDb.OleDbType.Integer, 0, "CUST_REF"))
        '
        'DS_ITEMS_RENTED_BY_CUST1
        '
        Me.DS_ITEMS_RENTED_BY_CUST1.DataSetName = "DS_ITEMS_RENTED_BY_CUST"
        Me.DS_ITEMS_RENTED_BY_CUST1.Locale = New System.Globalization.CultureInfo("en-ZA")
        '
        'frmReportManager_CustParameters
        '
        Me.AcceptButton = Me.cmdRunReport2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(362, 352)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportManager_CustParameters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Manager"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.grpPeriod.ResumeLayout(False)
        CType(Me.DS_AllVideoJunky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_ITEMS_RENTED_BY_CUST1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
