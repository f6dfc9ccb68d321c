Partial Public Class frmSecurity_Password
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbxUSTest As System.Windows.Forms.TextBox
    Friend WithEvents tbxPSWTest As System.Windows.Forms.TextBox
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents tbxSurname As System.Windows.Forms.TextBox
    Friend WithEvents chbLogHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chbL2Checklist As System.Windows.Forms.CheckBox
    Friend WithEvents chbSCNewEntry As System.Windows.Forms.CheckBox
    Friend WithEvents tbxUserTest As System.Windows.Forms.TextBox
    Friend WithEvents chbCCL1Lab As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection2 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tbxAccess As System.Windows.Forms.TextBox
    Friend WithEvents chbAdministrator As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbDARights As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents chbPaintSpecs As System.Windows.Forms.CheckBox
    Friend WithEvents chbNewLacReq As System.Windows.Forms.CheckBox
    Friend WithEvents chbNewLacOrd As System.Windows.Forms.CheckBox
    Friend WithEvents chbNewLacDel As System.Windows.Forms.CheckBox
    Friend WithEvents chbCCL1LabColour As System.Windows.Forms.CheckBox
    Friend WithEvents chbMainLab_LacqTest As System.Windows.Forms.CheckBox
    Friend WithEvents chbNewBNPRec_Entry As System.Windows.Forms.CheckBox
    Friend WithEvents chbFilingAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As VbPowerPack.ImageButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chbNew_BNPCAR As System.Windows.Forms.CheckBox
    Friend WithEvents chbNewCNTRec_Entry As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbDA_Greeting As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents picPS As System.Windows.Forms.PictureBox
    Friend WithEvents picUS As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txbPassWord As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chbChangePassword As System.Windows.Forms.CheckBox
    Friend WithEvents UserName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents CommandBarButtonItem1 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarButtonItem2 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSecurity_Password))
        Me.tbxUSTest = New System.Windows.Forms.TextBox()
        Me.tbxPSWTest = New System.Windows.Forms.TextBox()
        Me.tbxUserTest = New System.Windows.Forms.TextBox()
        Me.tbxName = New System.Windows.Forms.TextBox()
        Me.tbxSurname = New System.Windows.Forms.TextBox()
        Me.chbLogHistory = New System.Windows.Forms.CheckBox()
        Me.chbL2Checklist = New System.Windows.Forms.CheckBox()
        Me.chbSCNewEntry = New System.Windows.Forms.CheckBox()
        Me.chbCCL1Lab = New System.Windows.Forms.CheckBox()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection2 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.tbxAccess = New System.Windows.Forms.TextBox()
        Me.chbAdministrator = New System.Windows.Forms.CheckBox()
        Me.chbPaintSpecs = New System.Windows.Forms.CheckBox()
        Me.chbNewLacReq = New System.Windows.Forms.CheckBox()
        Me.chbNewLacOrd = New System.Windows.Forms.CheckBox()
        Me.chbNewLacDel = New System.Windows.Forms.CheckBox()
        Me.chbCCL1LabColour = New System.Windows.Forms.CheckBox()
        Me.chbMainLab_LacqTest = New System.Windows.Forms.CheckBox()
        Me.chbNewBNPRec_Entry = New System.Windows.Forms.CheckBox()
        Me.chbFilingAdmin = New System.Windows.Forms.CheckBox()
        Me.OleDbDARights = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdClose = New VbPowerPack.ImageButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chbNew_BNPCAR = New System.Windows.Forms.CheckBox()
        Me.chbNewCNTRec_Entry = New System.Windows.Forms.CheckBox()
        Me.OleDbDA_Greeting = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.picPS = New System.Windows.Forms.PictureBox()
        Me.picUS = New System.Windows.Forms.PictureBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txbPassWord = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbxUserName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chbChangePassword = New System.Windows.Forms.CheckBox()
        Me.UserName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.CommandBarButtonItem1 = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.CommandBarButtonItem2 = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbxUSTest
        '
        Me.tbxUSTest.Location = New System.Drawing.Point(168, 32)
        Me.tbxUSTest.Name = "tbxUSTest"
        Me.tbxUSTest.ReadOnly = True
        Me.tbxUSTest.Size = New System.Drawing.Size(88, 20)
        Me.tbxUSTest.TabIndex = 1
        Me.tbxUSTest.Text = ""
        '
        'tbxPSWTest
        '
        Me.tbxPSWTest.Location = New System.Drawing.Point(264, 32)
        Me.tbxPSWTest.Name = "tbxPSWTest"
        Me.tbxPSWTest.ReadOnly = True
        Me.tbxPSWTest.Size = New System.Drawing.Size(88, 20)
        Me.tbxPSWTest.TabIndex = 1
        Me.tbxPSWTest.Text = ""
        '
        'tbxUserTest
        '
        Me.tbxUserTest.Location = New System.Drawing.Point(168, 64)
        Me.tbxUserTest.Name = "tbxUserTest"
        Me.tbxUserTest.ReadOnly = True
        Me.tbxUserTest.Size = New System.Drawing.Size(88, 20)
        Me.tbxUserTest.TabIndex = 1
        Me.tbxUserTest.Text = ""
        '
        'tbxName
        '
        Me.tbxName.Location = New System.Drawing.Point(264, 64)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.ReadOnly = True
        Me.tbxName.Size = New System.Drawing.Size(88, 20)
        Me.tbxName.TabIndex = 3
        Me.tbxName.Text = ""
        '
        'tbxSurname
        '
        Me.tbxSurname.Location = New System.Drawing.Point(264, 96)
        Me.tbxSurname.Name = "tbxSurname"
        Me.tbxSurname.ReadOnly = True
        Me.tbxSurname.Size = New System.Drawing.Size(88, 20)
        Me.tbxSurname.TabIndex = 4
        Me.tbxSurname.Text = ""
        '
        'chbLogHistory
        '
        Me.chbLogHistory.Location = New System.Drawing.Point(8, 64)
        Me.chbLogHistory.Name = "chbLogHistory"
        Me.chbLogHistory.Size = New System.Drawing.Size(152, 24)
        Me.chbLogHistory.TabIndex = 6
        Me.chbLogHistory.Text = "logReport - Admin"
        '
        'chbL2Checklist
        '
        Me.chbL2Checklist.Location = New System.Drawing.Point(8, 96)
        Me.chbL2Checklist.Name = "chbL2Checklist"
        Me.chbL2Checklist.Size = New System.Drawing.Size(152, 24)
        Me.chbL2Checklist.TabIndex = 7
        Me.chbL2Checklist.Text = "CCL 2 Exit Checklist"
        '
        'chbSCNewEntry
        '
        Me.chbSCNewEntry.Location = New System.Drawing.Point(8, 128)
        Me.chbSCNewEntry.Name = "chbSCNewEntry"
        Me.chbSCNewEntry.Size = New System.Drawing.Size(152, 24)
        Me.chbSCNewEntry.TabIndex = 7
        Me.chbSCNewEntry.Text = "Safety Comp - New Entry"
        '
        'chbCCL1Lab
        '
        Me.chbCCL1Lab.Location = New System.Drawing.Point(8, 160)
        Me.chbCCL1Lab.Name = "chbCCL1Lab"
        Me.chbCCL1Lab.Size = New System.Drawing.Size(152, 24)
        Me.chbCCL1Lab.TabIndex = 7
        Me.chbCCL1Lab.Text = "CCL1 Lab New Entry"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Security", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Access", "Access"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("NTUserName", "NTUserName"), New System.Data.Common.DataColumnMapping("Password", "Password"), New System.Data.Common.DataColumnMapping("Rights", "Rights"), New System.Data.Common.DataColumnMapping("Surname", "Surname"), New System.Data.Common.DataColumnMapping("UserName", "UserName")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Security WHERE (UserName = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbConnection2
        '
        Me.OleDbConnection2.ConnectionString = "Jet OLEDB:Registry Path=;User ID=Admin;Jet OLEDB:Global Partial Bulk Ops=2;Jet OL" & _
        "EDB:System database=;Jet OLEDB:Global Bulk Transactions=1;Data Source=""C:\Program" & _
        " Files\Common Files\Automatic Reporting System\Config Settings.mdb"";Provider=""Mi" & _
        "crosoft.Jet.OLEDB.4.0"";Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:SF" & _
        "P=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Create System Database=False;J" & _
        "et OLEDB:Compact Without Replica Repair=False;Jet OLEDB:Database Locking Mode=1;M" & _
        "ode=Share Deny None;Extended Properties=;Jet OLEDB:Engine Type=5"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Security(Access, Name, NTUserName, [Password]" & _
        ", Rights, Surname, UserName) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Access", System.Data.OleDb.OleDbType.VarWChar, 50, "Access"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 50, "Password"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rights", System.Data.OleDb.OleDbType.VarWChar, 50, "Rights"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Access, Name, NTUserName, [Password], Rights, Surname, UserName FROM Secur" & _
        "ity"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection2
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Security SET Access = ?, Name = ?, NTUserName = ?, [Password] = ?, Rights " & _
        "= ?, Surname = ?, UserName = ? WHERE (UserName = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Access", System.Data.OleDb.OleDbType.VarWChar, 50, "Access"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 50, "Password"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rights", System.Data.OleDb.OleDbType.VarWChar, 50, "Rights"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.DeleteCommand = Me.OleDbDeleteCommand2
        Me.OleDbDataAdapter2.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LogonHistory", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Date", "Date"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("NTUserName", "NTUserName"), New System.Data.Common.DataColumnMapping("Surname", "Surname"), New System.Data.Common.DataColumnMapping("UserName", "UserName")})})
        Me.OleDbDataAdapter2.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM LogonHistory WHERE ([Date] = ?) AND (UserName = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.Date, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO LogonHistory([Date], Name, NTUserName, Surname, UserName) VALUES (?, ?" & _
        ", ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.Date, 0, "Date"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT [Date], Name, NTUserName, Surname, UserName FROM LogonHistory"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection2
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE LogonHistory SET [Date] = ?, Name = ?, NTUserName = ?, Surname = ?, UserNam" & _
        "e = ? WHERE ([Date] = ?) AND (UserName = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.Date, 0, "Date"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.Date, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'tbxAccess
        '
        Me.tbxAccess.Location = New System.Drawing.Point(168, 96)
        Me.tbxAccess.Name = "tbxAccess"
        Me.tbxAccess.ReadOnly = True
        Me.tbxAccess.Size = New System.Drawing.Size(88, 20)
        Me.tbxAccess.TabIndex = 1
        Me.tbxAccess.Text = ""
        '
        'chbAdministrator
        '
        Me.chbAdministrator.Location = New System.Drawing.Point(8, 32)
        Me.chbAdministrator.Name = "chbAdministrator"
        Me.chbAdministrator.Size = New System.Drawing.Size(152, 24)
        Me.chbAdministrator.TabIndex = 6
        Me.chbAdministrator.Text = "Administrator"
        '
        'chbPaintSpecs
        '
        Me.chbPaintSpecs.Location = New System.Drawing.Point(8, 192)
        Me.chbPaintSpecs.Name = "chbPaintSpecs"
        Me.chbPaintSpecs.Size = New System.Drawing.Size(152, 24)
        Me.chbPaintSpecs.TabIndex = 7
        Me.chbPaintSpecs.Text = "Main Lab Product Specs"
        '
        'chbNewLacReq
        '
        Me.chbNewLacReq.Location = New System.Drawing.Point(8, 224)
        Me.chbNewLacReq.Name = "chbNewLacReq"
        Me.chbNewLacReq.Size = New System.Drawing.Size(160, 24)
        Me.chbNewLacReq.TabIndex = 7
        Me.chbNewLacReq.Text = "New Lacquer Requirement"
        '
        'chbNewLacOrd
        '
        Me.chbNewLacOrd.Location = New System.Drawing.Point(8, 256)
        Me.chbNewLacOrd.Name = "chbNewLacOrd"
        Me.chbNewLacOrd.Size = New System.Drawing.Size(152, 24)
        Me.chbNewLacOrd.TabIndex = 7
        Me.chbNewLacOrd.Text = "New Lacquer Order"
        '
        'chbNewLacDel
        '
        Me.chbNewLacDel.Location = New System.Drawing.Point(8, 288)
        Me.chbNewLacDel.Name = "chbNewLacDel"
        Me.chbNewLacDel.Size = New System.Drawing.Size(152, 24)
        Me.chbNewLacDel.TabIndex = 7
        Me.chbNewLacDel.Text = "New Lacquer Delivery"
        '
        'chbCCL1LabColour
        '
        Me.chbCCL1LabColour.Location = New System.Drawing.Point(8, 320)
        Me.chbCCL1LabColour.Name = "chbCCL1LabColour"
        Me.chbCCL1LabColour.Size = New System.Drawing.Size(152, 24)
        Me.chbCCL1LabColour.TabIndex = 7
        Me.chbCCL1LabColour.Text = "New Colour Addition"
        '
        'chbMainLab_LacqTest
        '
        Me.chbMainLab_LacqTest.Location = New System.Drawing.Point(8, 352)
        Me.chbMainLab_LacqTest.Name = "chbMainLab_LacqTest"
        Me.chbMainLab_LacqTest.Size = New System.Drawing.Size(192, 24)
        Me.chbMainLab_LacqTest.TabIndex = 7
        Me.chbMainLab_LacqTest.Text = "New Lacquer Pre-Shipment Test"
        '
        'chbNewBNPRec_Entry
        '
        Me.chbNewBNPRec_Entry.Location = New System.Drawing.Point(8, 480)
        Me.chbNewBNPRec_Entry.Name = "chbNewBNPRec_Entry"
        Me.chbNewBNPRec_Entry.Size = New System.Drawing.Size(192, 24)
        Me.chbNewBNPRec_Entry.TabIndex = 7
        Me.chbNewBNPRec_Entry.Text = "New BNP Recovery Entry"
        '
        'chbFilingAdmin
        '
        Me.chbFilingAdmin.Location = New System.Drawing.Point(8, 384)
        Me.chbFilingAdmin.Name = "chbFilingAdmin"
        Me.chbFilingAdmin.Size = New System.Drawing.Size(192, 24)
        Me.chbFilingAdmin.TabIndex = 7
        Me.chbFilingAdmin.Text = "Filing System Maintenance "
        '
        'OleDbDARights
        '
        Me.OleDbDARights.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDARights.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDARights.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDARights.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "User Access Control", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Administrator", "Administrator"), New System.Data.Common.DataColumnMapping("CCL1Lab", "CCL1Lab"), New System.Data.Common.DataColumnMapping("CCL1LabColour", "CCL1LabColour"), New System.Data.Common.DataColumnMapping("LogHistory", "LogHistory"), New System.Data.Common.DataColumnMapping("MainLab_LacqTest", "MainLab_LacqTest"), New System.Data.Common.DataColumnMapping("NewL2Checklist", "NewL2Checklist"), New System.Data.Common.DataColumnMapping("NewLacDel", "NewLacDel"), New System.Data.Common.DataColumnMapping("NewLacOrd", "NewLacOrd"), New System.Data.Common.DataColumnMapping("NewLacReq", "NewLacReq"), New System.Data.Common.DataColumnMapping("NT_UserName", "NT_UserName"), New System.Data.Common.DataColumnMapping("Paint_Prod_Specs", "Paint_Prod_Specs"), New System.Data.Common.DataColumnMapping("Recovery_BNP_Entry", "Recovery_BNP_Entry"), New System.Data.Common.DataColumnMapping("SCNewEntry", "SCNewEntry"), New System.Data.Common.DataColumnMapping("Admin_Filing", "Admin_Filing"), New System.Data.Common.DataColumnMapping("CAR_BNP_NEW", "CAR_BNP_NEW"), New System.Data.Common.DataColumnMapping("Recovery_CNT_Entry", "Recovery_CNT_Entry")})})
        Me.OleDbDARights.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM [User Access Control] WHERE (NT_UserName = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NT_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NT_UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO [User Access Control] (Administrator, CCL1Lab, CCL1LabColour, LogHist" & _
        "ory, MainLab_LacqTest, NewL2Checklist, NewLacDel, NewLacOrd, NewLacReq, NT_UserNa" & _
        "me, Paint_Prod_Specs, Recovery_BNP_Entry, SCNewEntry, Admin_Filing, CAR_BNP_NEW," & _
        " Recovery_CNT_Entry) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Administrator", System.Data.OleDb.OleDbType.Boolean, 2, "Administrator"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCL1Lab", System.Data.OleDb.OleDbType.Boolean, 2, "CCL1Lab"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCL1LabColour", System.Data.OleDb.OleDbType.Boolean, 2, "CCL1LabColour"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("LogHistory", System.Data.OleDb.OleDbType.Boolean, 2, "LogHistory"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("MainLab_LacqTest", System.Data.OleDb.OleDbType.Boolean, 2, "MainLab_LacqTest"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewL2Checklist", System.Data.OleDb.OleDbType.Boolean, 2, "NewL2Checklist"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewLacDel", System.Data.OleDb.OleDbType.Boolean, 2, "NewLacDel"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewLacOrd", System.Data.OleDb.OleDbType.Boolean, 2, "NewLacOrd"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewLacReq", System.Data.OleDb.OleDbType.Boolean, 2, "NewLacReq"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NT_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NT_UserName"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Paint_Prod_Specs", System.Data.OleDb.OleDbType.Boolean, 2, "Paint_Prod_Specs"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recovery_BNP_Entry", System.Data.OleDb.OleDbType.Boolean, 2, "Recovery_BNP_Entry"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SCNewEntry", System.Data.OleDb.OleDbType.Boolean, 2, "SCNewEntry"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Admin_Filing", System.Data.OleDb.OleDbType.Boolean, 2, "Admin_Filing"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CAR_BNP_NEW", System.Data.OleDb.OleDbType.Boolean, 2, "CAR_BNP_NEW"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recovery_CNT_Entry", System.Data.OleDb.OleDbType.Boolean, 2, "Recovery_CNT_Entry"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Administrator, CCL1Lab, CCL1LabColour, LogHistory, MainLab_LacqTest, NewL2" & _
        "Checklist, NewLacDel, NewLacOrd, NewLacReq, NT_UserName, Paint_Prod_Specs, Recove" & _
        "ry_BNP_Entry, SCNewEntry, Admin_Filing, CAR_BNP_NEW, Recovery_CNT_Entry FROM [Us" & _
        "er Access Control]"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection2
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE [User Access Control] SET Administrator = ?, CCL1Lab = ?, CCL1LabColour = " & _
        "?, LogHistory = ?, MainLab_LacqTest = ?, NewL2Checklist = ?, NewLacDel = ?, NewLa" & _
        "cOrd = ?, NewLacReq = ?, NT_UserName = ?, Paint_Prod_Specs = ?, Recovery_BNP_Entr" & _
        "y = ?, SCNewEntry = ?, Admin_Filing = ?, CAR_BNP_NEW = ?, Recovery_CNT_Entry = ? " & _
        "WHERE (NT_UserName = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Administrator", System.Data.OleDb.OleDbType.Boolean, 2, "Administrator"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCL1Lab", System.Data.OleDb.OleDbType.Boolean, 2, "CCL1Lab"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCL1LabColour", System.Data.OleDb.OleDbType.Boolean, 2, "CCL1LabColour"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("LogHistory", System.Data.OleDb.OleDbType.Boolean, 2, "LogHistory"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("MainLab_LacqTest", System.Data.OleDb.OleDbType.Boolean, 2, "MainLab_LacqTest"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewL2Checklist", System.Data.OleDb.OleDbType.Boolean, 2, "NewL2Checklist"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewLacDel", System.Data.OleDb.OleDbType.Boolean, 2, "NewLacDel"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewLacOrd", System.Data.OleDb.OleDbType.Boolean, 2, "NewLacOrd"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NewLacReq", System.Data.OleDb.OleDbType.Boolean, 2, "NewLacReq"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NT_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NT_UserName"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Paint_Prod_Specs", System.Data.OleDb.OleDbType.Boolean, 2, "Paint_Prod_Specs"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recovery_BNP_Entry", System.Data.OleDb.OleDbType.Boolean, 2, "Recovery_BNP_Entry"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SCNewEntry", System.Data.OleDb.OleDbType.Boolean, 2, "SCNewEntry"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Admin_Filing", System.Data.OleDb.OleDbType.Boolean, 2, "Admin_Filing"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CAR_BNP_NEW", System.Data.OleDb.OleDbType.Boolean, 2, "CAR_BNP_NEW"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recovery_CNT_Entry", System.Data.OleDb.OleDbType.Boolean, 2, "Recovery_CNT_Entry"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NT_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NT_UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(280, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Exit Application"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdClose.Location = New System.Drawing.Point(240, 256)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.NormalImage = CType(resources.GetObject("cmdClose.NormalImage"), System.Drawing.Image)
        Me.cmdClose.Size = New System.Drawing.Size(32, 24)
        Me.cmdClose.SizeMode = VbPowerPack.ImageButtonSizeMode.Zoom
        Me.cmdClose.TabIndex = 25
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chbFilingAdmin)
        Me.Panel1.Controls.Add(Me.chbNewBNPRec_Entry)
        Me.Panel1.Controls.Add(Me.chbMainLab_LacqTest)
        Me.Panel1.Controls.Add(Me.chbCCL1LabColour)
        Me.Panel1.Controls.Add(Me.chbNewLacDel)
        Me.Panel1.Controls.Add(Me.chbCCL1Lab)
        Me.Panel1.Controls.Add(Me.chbSCNewEntry)
        Me.Panel1.Controls.Add(Me.chbPaintSpecs)
        Me.Panel1.Controls.Add(Me.chbAdministrator)
        Me.Panel1.Controls.Add(Me.tbxAccess)
        Me.Panel1.Controls.Add(Me.chbNewLacOrd)
        Me.Panel1.Controls.Add(Me.chbNewLacReq)
        Me.Panel1.Controls.Add(Me.tbxSurname)
        Me.Panel1.Controls.Add(Me.chbL2Checklist)
        Me.Panel1.Controls.Add(Me.tbxName)
        Me.Panel1.Controls.Add(Me.tbxUserTest)
        Me.Panel1.Controls.Add(Me.tbxPSWTest)
        Me.Panel1.Controls.Add(Me.chbLogHistory)
        Me.Panel1.Controls.Add(Me.tbxUSTest)
        Me.Panel1.Controls.Add(Me.chbNew_BNPCAR)
        Me.Panel1.Controls.Add(Me.chbNewCNTRec_Entry)
        Me.Panel1.Location = New System.Drawing.Point(904, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(40, 16)
        Me.Panel1.TabIndex = 26
        '
        'chbNew_BNPCAR
        '
        Me.chbNew_BNPCAR.Location = New System.Drawing.Point(8, 416)
        Me.chbNew_BNPCAR.Name = "chbNew_BNPCAR"
        Me.chbNew_BNPCAR.Size = New System.Drawing.Size(192, 24)
        Me.chbNew_BNPCAR.TabIndex = 7
        Me.chbNew_BNPCAR.Text = "New BNP CAR / Complaint"
        '
        'chbNewCNTRec_Entry
        '
        Me.chbNewCNTRec_Entry.Location = New System.Drawing.Point(8, 448)
        Me.chbNewCNTRec_Entry.Name = "chbNewCNTRec_Entry"
        Me.chbNewCNTRec_Entry.Size = New System.Drawing.Size(192, 24)
        Me.chbNewCNTRec_Entry.TabIndex = 7
        Me.chbNewCNTRec_Entry.Text = "New CNT Recovery Entry"
        '
        'OleDbDA_Greeting
        '
        Me.OleDbDA_Greeting.DeleteCommand = Me.OleDbDeleteCommand4
        Me.OleDbDA_Greeting.InsertCommand = Me.OleDbInsertCommand4
        Me.OleDbDA_Greeting.SelectCommand = Me.OleDbSelectCommand4
        Me.OleDbDA_Greeting.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Security", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Access", "Access"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("NTUserName", "NTUserName"), New System.Data.Common.DataColumnMapping("Password", "Password"), New System.Data.Common.DataColumnMapping("Rights", "Rights"), New System.Data.Common.DataColumnMapping("Surname", "Surname"), New System.Data.Common.DataColumnMapping("UserName", "UserName")})})
        Me.OleDbDA_Greeting.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM Security WHERE (UserName = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO Security(Access, Name, NTUserName, [Password]" & _
        ", Rights, Surname, UserName) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Access", System.Data.OleDb.OleDbType.VarWChar, 50, "Access"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 50, "Password"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rights", System.Data.OleDb.OleDbType.VarWChar, 50, "Rights"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT Access, Name, NTUserName, [Password], Rights, Surname, UserName FROM Secur" & _
        "ity WHERE (NTUserName = ?)"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection2
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE Security SET Access = ?, Name = ?, NTUserName = ?, [Password] = ?, Rights " & _
        "= ?, Surname = ?, UserName = ? WHERE (UserName = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Access", System.Data.OleDb.OleDbType.VarWChar, 50, "Access"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 50, "Password"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rights", System.Data.OleDb.OleDbType.VarWChar, 50, "Rights"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'picPS
        '
        Me.picPS.BackColor = System.Drawing.Color.Transparent
        Me.picPS.Image = CType(resources.GetObject("picPS.Image"), System.Drawing.Image)
        Me.picPS.Location = New System.Drawing.Point(432, 80)
        Me.picPS.Name = "picPS"
        Me.picPS.Size = New System.Drawing.Size(16, 16)
        Me.picPS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPS.TabIndex = 15
        Me.picPS.TabStop = False
        Me.picPS.Visible = False
        '
        'picUS
        '
        Me.picUS.BackColor = System.Drawing.Color.Transparent
        Me.picUS.Image = CType(resources.GetObject("picUS.Image"), System.Drawing.Image)
        Me.picUS.Location = New System.Drawing.Point(392, 384)
        Me.picUS.Name = "picUS"
        Me.picUS.Size = New System.Drawing.Size(16, 16)
        Me.picUS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUS.TabIndex = 15
        Me.picUS.TabStop = False
        Me.picUS.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.White
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCancel.ForeColor = System.Drawing.Color.Black
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(240, 136)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(89, 24)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.White
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK.ForeColor = System.Drawing.Color.Black
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOK.Location = New System.Drawing.Point(344, 136)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(83, 24)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Login"
        '
        'txbPassWord
        '
        Me.txbPassWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbPassWord.Location = New System.Drawing.Point(304, 80)
        Me.txbPassWord.Name = "txbPassWord"
        Me.txbPassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txbPassWord.Size = New System.Drawing.Size(120, 22)
        Me.txbPassWord.TabIndex = 1
        Me.txbPassWord.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(240, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Password"
        '
        'tbxUserName
        '
        Me.tbxUserName.AcceptsReturn = True
        Me.tbxUserName.Location = New System.Drawing.Point(264, 384)
        Me.tbxUserName.Name = "tbxUserName"
        Me.tbxUserName.Size = New System.Drawing.Size(120, 20)
        Me.tbxUserName.TabIndex = 0
        Me.tbxUserName.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(200, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "User Name"
        '
        'chbChangePassword
        '
        Me.chbChangePassword.BackColor = System.Drawing.Color.Transparent
        Me.chbChangePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbChangePassword.ForeColor = System.Drawing.Color.White
        Me.chbChangePassword.Location = New System.Drawing.Point(240, 104)
        Me.chbChangePassword.Name = "chbChangePassword"
        Me.chbChangePassword.Size = New System.Drawing.Size(152, 24)
        Me.chbChangePassword.TabIndex = 7
        Me.chbChangePassword.Text = "Change Password"
        '
        'UserName
        '
        Me.UserName.BackColor = System.Drawing.Color.Transparent
        Me.UserName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserName.ForeColor = System.Drawing.Color.White
        Me.UserName.Location = New System.Drawing.Point(240, 168)
        Me.UserName.Name = "UserName"
        Me.UserName.Size = New System.Drawing.Size(208, 16)
        Me.UserName.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(272, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 16)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Version: 1.0.0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 216)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 216)
        Me.Panel2.TabIndex = 28
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.AlternateBackward, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.Panel2)
        Me.BlendPanel1.Location = New System.Drawing.Point(8, 48)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(216, 232)
        Me.BlendPanel1.TabIndex = 0
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.ID = 9702
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.CommandBarButtonItem1, Me.CommandBarSeparatorItem1, Me.CommandBarButtonItem2, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(458, 34)
        Me.CommandBar1.TabIndex = 27
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'CommandBarButtonItem1
        '
        Me.CommandBarButtonItem1.PadHorizontal = 15
        Me.CommandBarButtonItem1.PadVertical = 15
        Me.CommandBarButtonItem1.ShowText = True
        Me.CommandBarButtonItem1.Text = "Cancel"
        '
        'CommandBarButtonItem2
        '
        Me.CommandBarButtonItem2.PadHorizontal = 20
        Me.CommandBarButtonItem2.ShowText = True
        Me.CommandBarButtonItem2.Text = "Login"
        '
        'frmSecurity_Password
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(458, 296)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txbPassWord)
        Me.Controls.Add(Me.tbxUserName)
        Me.Controls.Add(Me.chbChangePassword)
        Me.Controls.Add(Me.picUS)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.UserName)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picPS)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BlendPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSecurity_Password"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky - Security"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
