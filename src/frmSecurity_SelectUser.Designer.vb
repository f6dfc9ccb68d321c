Partial Class frmSecurity_SelectUser
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents OleDbDA_Security As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Security1 As Video_Junky_2006.DS_Security
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstviewUsers As System.Windows.Forms.ListView
    Friend WithEvents TaskPane1 As VbPowerPack.TaskPane
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chbChangePassword As System.Windows.Forms.CheckBox
    Friend WithEvents tskFrameSelectUser As VbPowerPack.TaskFrame
    Friend WithEvents tskFrameCurrUser As VbPowerPack.TaskFrame
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdLogin As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgLst_ToolBar As System.Windows.Forms.ImageList
    Friend WithEvents ImgLst_Users As System.Windows.Forms.ImageList
    Friend WithEvents tbxPassWord As System.Windows.Forms.TextBox
    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents picStop As System.Windows.Forms.PictureBox
    Friend WithEvents dv_Credentials As System.Data.DataView
    Friend WithEvents NotificationWindow1 As VbPowerPack.NotificationWindow
    Friend WithEvents cmdLogin1 As System.Windows.Forms.Button
    Friend WithEvents CommandBarSeparatorItem4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents tbxNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbxConfirmNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents grpNewPassword As NETXP.Controls.XPGroupBox
    Friend WithEvents grpConfirmNewPassword As NETXP.Controls.XPGroupBox
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents pic_CurrentUser As System.Windows.Forms.PictureBox
    Friend WithEvents imgNoUser As NETXP.Components.ImageStore
    Friend WithEvents ImgVJUser As NETXP.Components.ImageStore

#End Region

#Region " InitializeComponent Method "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSecurity_SelectUser))
        Me.lstviewUsers = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ImgLst_Users = New System.Windows.Forms.ImageList(Me.components)
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdLogin = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem4 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.OleDbDA_Security = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Security1 = New Video_Junky_2006.DS_Security()
        Me.TaskPane1 = New VbPowerPack.TaskPane()
        Me.tskFrameSelectUser = New VbPowerPack.TaskFrame()
        Me.tskFrameCurrUser = New VbPowerPack.TaskFrame()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox()
        Me.chbChangePassword = New System.Windows.Forms.CheckBox()
        Me.tbxPassWord = New System.Windows.Forms.TextBox()
        Me.grpNewPassword = New NETXP.Controls.XPGroupBox()
        Me.tbxNewPassword = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pic_CurrentUser = New System.Windows.Forms.PictureBox()
        Me.picStop = New System.Windows.Forms.PictureBox()
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.grpConfirmNewPassword = New NETXP.Controls.XPGroupBox()
        Me.tbxConfirmNewPassword = New System.Windows.Forms.TextBox()
        Me.ImgLst_ToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.dv_Credentials = New System.Data.DataView()
        Me.NotificationWindow1 = New VbPowerPack.NotificationWindow(Me.components)
        Me.cmdLogin1 = New System.Windows.Forms.Button()
        Me.imgNoUser = New NETXP.Components.ImageStore(Me.components)
        Me.ImgVJUser = New NETXP.Components.ImageStore(Me.components)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Security1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane1.SuspendLayout()
        Me.tskFrameSelectUser.SuspendLayout()
        Me.tskFrameCurrUser.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.grpNewPassword.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpConfirmNewPassword.SuspendLayout()
        CType(Me.dv_Credentials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstviewUsers
        '
        Me.lstviewUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstviewUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstviewUsers.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewUsers.GridLines = True
        Me.lstviewUsers.LargeImageList = Me.ImgLst_Users
        Me.lstviewUsers.Location = New System.Drawing.Point(0, 0)
        Me.lstviewUsers.MultiSelect = False
        Me.lstviewUsers.Name = "lstviewUsers"
        Me.lstviewUsers.Size = New System.Drawing.Size(536, 290)
        Me.lstviewUsers.SmallImageList = Me.ImgLst_Users
        Me.lstviewUsers.TabIndex = 1
        '
        'ImgLst_Users
        '
        Me.ImgLst_Users.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgLst_Users.ImageSize = New System.Drawing.Size(100, 100)
        Me.ImgLst_Users.TransparentColor = System.Drawing.Color.Transparent
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 4725
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem2, Me.cmdLogin, Me.CommandBarSeparatorItem3, Me.cmdClose, Me.CommandBarSeparatorItem4})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(578, 37)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.PadHorizontal = 25
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "&Exit"
        '
        'cmdLogin
        '
        Me.cmdLogin.Enabled = False
        Me.cmdLogin.Image = CType(resources.GetObject("cmdLogin.Image"), System.Drawing.Image)
        Me.cmdLogin.PadHorizontal = 20
        Me.cmdLogin.ShowText = True
        Me.cmdLogin.Text = "Login"
        '
        'cmdClose
        '
        Me.cmdClose.PadHorizontal = 15
        Me.cmdClose.PadVertical = 4
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Cancel"
        '
        'OleDbDA_Security
        '
        Me.OleDbDA_Security.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDA_Security.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDA_Security.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA_Security.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Security", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Access", "Access"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("NTUserName", "NTUserName"), New System.Data.Common.DataColumnMapping("Password", "Password"), New System.Data.Common.DataColumnMapping("Pic_Path", "Pic_Path"), New System.Data.Common.DataColumnMapping("Rights", "Rights"), New System.Data.Common.DataColumnMapping("Surname", "Surname"), New System.Data.Common.DataColumnMapping("UserName", "UserName")})})
        Me.OleDbDA_Security.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Security WHERE (UserName = ?)"
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Security(Access, Name, NTUserName, [Password], Pic_Path, Rights, Sur" & _
        "name, UserName) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Access", System.Data.OleDb.OleDbType.VarWChar, 50, "Access"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 50, "Password"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pic_Path", System.Data.OleDb.OleDbType.VarWChar, 100, "Pic_Path"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rights", System.Data.OleDb.OleDbType.VarWChar, 50, "Rights"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM Security"
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Security SET Access = ?, Name = ?, NTUserName = ?, [Password] = ?, Pic_Pat" & _
        "h = ?, Rights = ?, Surname = ?, UserName = ? WHERE (UserName = ?)"
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Access", System.Data.OleDb.OleDbType.VarWChar, 50, "Access"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTUserName", System.Data.OleDb.OleDbType.VarWChar, 50, "NTUserName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 50, "Password"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pic_Path", System.Data.OleDb.OleDbType.VarWChar, 100, "Pic_Path"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rights", System.Data.OleDb.OleDbType.VarWChar, 50, "Rights"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Surname", System.Data.OleDb.OleDbType.VarWChar, 50, "Surname"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarWChar, 50, "UserName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UserName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserName", System.Data.DataRowVersion.Original, Nothing))
        '
        'DS_Security1
        '
        Me.DS_Security1.DataSetName = "DS_Security"
        Me.DS_Security1.Locale = New System.Globalization.CultureInfo("en-ZA")
        '
        'TaskPane1
        '
        Me.TaskPane1.AutoScroll = True
        Me.TaskPane1.AutoScrollMinSize = New System.Drawing.Size(0, 688)
        Me.TaskPane1.BackColor = System.Drawing.Color.SteelBlue
        Me.TaskPane1.Controls.Add(Me.tskFrameSelectUser)
        Me.TaskPane1.Controls.Add(Me.tskFrameCurrUser)
        Me.TaskPane1.CornerStyle = VbPowerPack.TaskFrameCornerStyle.Square
        Me.TaskPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TaskPane1.Font = New System.Drawing.Font("James Fajardo", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaskPane1.Location = New System.Drawing.Point(0, 37)
        Me.TaskPane1.Name = "TaskPane1"
        Me.TaskPane1.Size = New System.Drawing.Size(578, 355)
        Me.TaskPane1.TabIndex = 5
        '
        'tskFrameSelectUser
        '
        Me.tskFrameSelectUser.AllowDrop = True
        Me.tskFrameSelectUser.BackColor = System.Drawing.Color.White
        Me.tskFrameSelectUser.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.InactiveCaptionText)
        Me.tskFrameSelectUser.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.tskFrameSelectUser.Controls.Add(Me.lstviewUsers)
        Me.tskFrameSelectUser.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tskFrameSelectUser.Image = CType(resources.GetObject("tskFrameSelectUser.Image"), System.Drawing.Image)
        Me.tskFrameSelectUser.Location = New System.Drawing.Point(12, 44)
        Me.tskFrameSelectUser.Name = "tskFrameSelectUser"
        Me.tskFrameSelectUser.Size = New System.Drawing.Size(536, 290)
        Me.tskFrameSelectUser.TabIndex = 1
        Me.tskFrameSelectUser.Text = "Select User"
        '
        'tskFrameCurrUser
        '
        Me.tskFrameCurrUser.AllowDrop = True
        Me.tskFrameCurrUser.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.tskFrameCurrUser.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.Window, System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.tskFrameCurrUser.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.tskFrameCurrUser.Controls.Add(Me.BlendPanel1)
        Me.tskFrameCurrUser.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tskFrameCurrUser.Location = New System.Drawing.Point(12, 376)
        Me.tskFrameCurrUser.Name = "tskFrameCurrUser"
        Me.tskFrameCurrUser.Size = New System.Drawing.Size(536, 300)
        Me.tskFrameCurrUser.TabIndex = 3
        Me.tskFrameCurrUser.Text = "User"
        Me.tskFrameCurrUser.Visible = False
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.grpNewPassword)
        Me.BlendPanel1.Controls.Add(Me.Panel2)
        Me.BlendPanel1.Controls.Add(Me.picStop)
        Me.BlendPanel1.Controls.Add(Me.lblWelcome)
        Me.BlendPanel1.Controls.Add(Me.grpConfirmNewPassword)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(536, 300)
        Me.BlendPanel1.TabIndex = 24
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.chbChangePassword)
        Me.XpGroupBox1.Controls.Add(Me.tbxPassWord)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Location = New System.Drawing.Point(160, 56)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(200, 72)
        Me.XpGroupBox1.TabIndex = 25
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Enter Password"
        '
        'chbChangePassword
        '
        Me.chbChangePassword.BackColor = System.Drawing.Color.Transparent
        Me.chbChangePassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbChangePassword.ForeColor = System.Drawing.Color.Black
        Me.chbChangePassword.Location = New System.Drawing.Point(8, 40)
        Me.chbChangePassword.Name = "chbChangePassword"
        Me.chbChangePassword.Size = New System.Drawing.Size(152, 24)
        Me.chbChangePassword.TabIndex = 20
        Me.chbChangePassword.Text = "Change Password"
        '
        'tbxPassWord
        '
        Me.tbxPassWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPassWord.Location = New System.Drawing.Point(8, 16)
        Me.tbxPassWord.Name = "tbxPassWord"
        Me.tbxPassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPassWord.Size = New System.Drawing.Size(168, 22)
        Me.tbxPassWord.TabIndex = 19
        Me.tbxPassWord.Text = ""
        '
        'grpNewPassword
        '
        Me.grpNewPassword.BackColor = System.Drawing.SystemColors.Control
        Me.grpNewPassword.Controls.Add(Me.tbxNewPassword)
        Me.grpNewPassword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNewPassword.Location = New System.Drawing.Point(160, 136)
        Me.grpNewPassword.Name = "grpNewPassword"
        Me.grpNewPassword.Size = New System.Drawing.Size(200, 48)
        Me.grpNewPassword.TabIndex = 24
        Me.grpNewPassword.TabStop = False
        Me.grpNewPassword.Text = "New Password"
        Me.grpNewPassword.Visible = False
        '
        'tbxNewPassword
        '
        Me.tbxNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewPassword.Location = New System.Drawing.Point(8, 16)
        Me.tbxNewPassword.Name = "tbxNewPassword"
        Me.tbxNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxNewPassword.Size = New System.Drawing.Size(184, 22)
        Me.tbxNewPassword.TabIndex = 19
        Me.tbxNewPassword.Text = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.pic_CurrentUser)
        Me.Panel2.Location = New System.Drawing.Point(16, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(136, 120)
        Me.Panel2.TabIndex = 0
        '
        'pic_CurrentUser
        '
        Me.pic_CurrentUser.BackColor = System.Drawing.Color.White
        Me.pic_CurrentUser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_CurrentUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic_CurrentUser.Location = New System.Drawing.Point(0, 0)
        Me.pic_CurrentUser.Name = "pic_CurrentUser"
        Me.pic_CurrentUser.Size = New System.Drawing.Size(132, 116)
        Me.pic_CurrentUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_CurrentUser.TabIndex = 26
        Me.pic_CurrentUser.TabStop = False
        '
        'picStop
        '
        Me.picStop.BackColor = System.Drawing.Color.Transparent
        Me.picStop.Image = CType(resources.GetObject("picStop.Image"), System.Drawing.Image)
        Me.picStop.Location = New System.Drawing.Point(368, 48)
        Me.picStop.Name = "picStop"
        Me.picStop.Size = New System.Drawing.Size(144, 88)
        Me.picStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStop.TabIndex = 23
        Me.picStop.TabStop = False
        Me.picStop.Visible = False
        '
        'lblWelcome
        '
        Me.lblWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcome.Font = New System.Drawing.Font("James Fajardo", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.Location = New System.Drawing.Point(160, 16)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(352, 32)
        Me.lblWelcome.TabIndex = 22
        Me.lblWelcome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpConfirmNewPassword
        '
        Me.grpConfirmNewPassword.BackColor = System.Drawing.SystemColors.Control
        Me.grpConfirmNewPassword.Controls.Add(Me.tbxConfirmNewPassword)
        Me.grpConfirmNewPassword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpConfirmNewPassword.Location = New System.Drawing.Point(160, 192)
        Me.grpConfirmNewPassword.Name = "grpConfirmNewPassword"
        Me.grpConfirmNewPassword.Size = New System.Drawing.Size(200, 48)
        Me.grpConfirmNewPassword.TabIndex = 24
        Me.grpConfirmNewPassword.TabStop = False
        Me.grpConfirmNewPassword.Text = "Confirm Password"
        Me.grpConfirmNewPassword.Visible = False
        '
        'tbxConfirmNewPassword
        '
        Me.tbxConfirmNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxConfirmNewPassword.Location = New System.Drawing.Point(8, 16)
        Me.tbxConfirmNewPassword.Name = "tbxConfirmNewPassword"
        Me.tbxConfirmNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxConfirmNewPassword.Size = New System.Drawing.Size(184, 22)
        Me.tbxConfirmNewPassword.TabIndex = 19
        Me.tbxConfirmNewPassword.Text = ""
        '
        'ImgLst_ToolBar
        '
        Me.ImgLst_ToolBar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgLst_ToolBar.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImgLst_ToolBar.ImageStream = CType(resources.GetObject("ImgLst_ToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLst_ToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'dv_Credentials
        '
        Me.dv_Credentials.Table = Me.DS_Security1.Security
        '
        'NotificationWindow1
        '
        Me.NotificationWindow1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.NotificationWindow1.CornerImage = CType(resources.GetObject("NotificationWindow1.CornerImage"), System.Drawing.Image)
        Me.NotificationWindow1.DefaultText = Nothing
        Me.NotificationWindow1.DefaultTimeout = 5000
        Me.NotificationWindow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotificationWindow1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NotificationWindow1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NotificationWindow1.ShowStyle = VbPowerPack.NotificationShowStyle.Zoom
        '
        'cmdLogin1
        '
        Me.cmdLogin1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLogin1.Location = New System.Drawing.Point(640, 440)
        Me.cmdLogin1.Name = "cmdLogin1"
        Me.cmdLogin1.TabIndex = 24
        Me.cmdLogin1.Text = "Button1"
        '
        'imgNoUser
        '
        Me.imgNoUser.Image = CType(resources.GetObject("imgNoUser.Image"), System.Drawing.Image)
        '
        'ImgVJUser
        '
        Me.ImgVJUser.Image = CType(resources.GetObject("ImgVJUser.Image"), System.Drawing.Image)
        '
        'frmSecurity_SelectUser
        '
        Me.AcceptButton = Me.cmdLogin1
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 28)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(578, 392)
        Me.Controls.Add(Me.TaskPane1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.cmdLogin1)
        Me.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSecurity_SelectUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky Security"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Security1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane1.ResumeLayout(False)
        Me.tskFrameSelectUser.ResumeLayout(False)
        Me.tskFrameCurrUser.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.grpNewPassword.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.grpConfirmNewPassword.ResumeLayout(False)
        CType(Me.dv_Credentials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
