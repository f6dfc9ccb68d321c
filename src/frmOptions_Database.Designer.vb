Partial Public Class frmOptions_Database
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_Database))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.tabcontrol1 = New System.Windows.Forms.TabControl
        Me.tabDatabase = New System.Windows.Forms.TabPage
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.XpGroupBox4 = New NETXP.Controls.XPGroupBox
        Me.cmdMainDBFile = New VbPowerPack.ImageButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbxMainDBFile = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxMainDBPassword = New System.Windows.Forms.TextBox
        Me.cmdTestMainDBConn = New VbPowerPack.ImageButton
        Me.XpGroupBox3 = New NETXP.Controls.XPGroupBox
        Me.cmdTestSecDBConn = New VbPowerPack.ImageButton
        Me.cmdSecDBFile = New VbPowerPack.ImageButton
        Me.tbxSecDBFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxSecDBPassword = New System.Windows.Forms.TextBox
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.tabBackups = New System.Windows.Forms.TabPage
        Me.BlendPanel3 = New VbPowerPack.BlendPanel
        Me.XpGroupBox6 = New NETXP.Controls.XPGroupBox
        Me.chbBackupOnExit = New NETXP.Controls.XPCheckBox
        Me.chbBackupOnCompact = New NETXP.Controls.XPCheckBox
        Me.chbSavePasswordWithBackup = New NETXP.Controls.XPCheckBox
        Me.XpGroupBox5 = New NETXP.Controls.XPGroupBox
        Me.cmdBackupDirectory = New VbPowerPack.ImageButton
        Me.tbxBackupFolder = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.tabcontrol1.SuspendLayout()
        Me.tabDatabase.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.XpGroupBox4.SuspendLayout()
        Me.XpGroupBox3.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.tabBackups.SuspendLayout()
        Me.BlendPanel3.SuspendLayout()
        Me.XpGroupBox6.SuspendLayout()
        Me.XpGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(424, 39)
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
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.tabcontrol1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(424, 327)
        Me.BlendPanel1.TabIndex = 3
        '
        'tabcontrol1
        '
        Me.tabcontrol1.Controls.Add(Me.tabDatabase)
        Me.tabcontrol1.Controls.Add(Me.tabBackups)
        Me.tabcontrol1.Location = New System.Drawing.Point(8, 8)
        Me.tabcontrol1.Name = "tabcontrol1"
        Me.tabcontrol1.SelectedIndex = 0
        Me.tabcontrol1.Size = New System.Drawing.Size(408, 312)
        Me.tabcontrol1.TabIndex = 0
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.BlendPanel2)
        Me.tabDatabase.Controls.Add(Me.XpGroupBox2)
        Me.tabDatabase.Controls.Add(Me.XpGroupBox1)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 25)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(400, 283)
        Me.tabDatabase.TabIndex = 0
        Me.tabDatabase.Text = "Database"
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox4)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox3)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(400, 283)
        Me.BlendPanel2.TabIndex = 5
        '
        'XpGroupBox4
        '
        Me.XpGroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox4.Controls.Add(Me.cmdMainDBFile)
        Me.XpGroupBox4.Controls.Add(Me.Label7)
        Me.XpGroupBox4.Controls.Add(Me.tbxMainDBFile)
        Me.XpGroupBox4.Controls.Add(Me.Label8)
        Me.XpGroupBox4.Controls.Add(Me.tbxMainDBPassword)
        Me.XpGroupBox4.Controls.Add(Me.cmdTestMainDBConn)
        Me.XpGroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox4.Name = "XpGroupBox4"
        Me.XpGroupBox4.Size = New System.Drawing.Size(384, 128)
        Me.XpGroupBox4.TabIndex = 3
        Me.XpGroupBox4.TabStop = False
        Me.XpGroupBox4.Text = "Main Database"
        '
        'cmdMainDBFile
        '
        Me.cmdMainDBFile.BackColor = System.Drawing.Color.Transparent
        Me.cmdMainDBFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMainDBFile.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdMainDBFile.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMainDBFile.ForeColor = System.Drawing.Color.White
        Me.cmdMainDBFile.HoverImage = CType(resources.GetObject("cmdMainDBFile.HoverImage"), System.Drawing.Image)
        Me.cmdMainDBFile.Location = New System.Drawing.Point(304, 24)
        Me.cmdMainDBFile.Name = "cmdMainDBFile"
        Me.cmdMainDBFile.NormalImage = CType(resources.GetObject("cmdMainDBFile.NormalImage"), System.Drawing.Image)
        Me.cmdMainDBFile.PressedImage = CType(resources.GetObject("cmdMainDBFile.PressedImage"), System.Drawing.Image)
        Me.cmdMainDBFile.Size = New System.Drawing.Size(72, 72)
        Me.cmdMainDBFile.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdMainDBFile.TabIndex = 6
        Me.cmdMainDBFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 24)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "MS Access File Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxMainDBFile
        '
        Me.tbxMainDBFile.Location = New System.Drawing.Point(80, 24)
        Me.tbxMainDBFile.Multiline = True
        Me.tbxMainDBFile.Name = "tbxMainDBFile"
        Me.tbxMainDBFile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxMainDBFile.Size = New System.Drawing.Size(224, 56)
        Me.tbxMainDBFile.TabIndex = 1
        Me.tbxMainDBFile.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Password"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxMainDBPassword
        '
        Me.tbxMainDBPassword.Location = New System.Drawing.Point(80, 88)
        Me.tbxMainDBPassword.Name = "tbxMainDBPassword"
        Me.tbxMainDBPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxMainDBPassword.Size = New System.Drawing.Size(80, 20)
        Me.tbxMainDBPassword.TabIndex = 2
        Me.tbxMainDBPassword.Text = ""
        '
        'cmdTestMainDBConn
        '
        Me.cmdTestMainDBConn.BackColor = System.Drawing.Color.Transparent
        Me.cmdTestMainDBConn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTestMainDBConn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdTestMainDBConn.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestMainDBConn.ForeColor = System.Drawing.Color.Black
        Me.cmdTestMainDBConn.HoverImage = CType(resources.GetObject("cmdTestMainDBConn.HoverImage"), System.Drawing.Image)
        Me.cmdTestMainDBConn.Location = New System.Drawing.Point(192, 88)
        Me.cmdTestMainDBConn.Name = "cmdTestMainDBConn"
        Me.cmdTestMainDBConn.NormalImage = CType(resources.GetObject("cmdTestMainDBConn.NormalImage"), System.Drawing.Image)
        Me.cmdTestMainDBConn.PressedImage = CType(resources.GetObject("cmdTestMainDBConn.PressedImage"), System.Drawing.Image)
        Me.cmdTestMainDBConn.Size = New System.Drawing.Size(112, 32)
        Me.cmdTestMainDBConn.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdTestMainDBConn.TabIndex = 5
        Me.cmdTestMainDBConn.Text = "Test Connection"
        Me.cmdTestMainDBConn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XpGroupBox3
        '
        Me.XpGroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox3.Controls.Add(Me.cmdTestSecDBConn)
        Me.XpGroupBox3.Controls.Add(Me.cmdSecDBFile)
        Me.XpGroupBox3.Controls.Add(Me.tbxSecDBFile)
        Me.XpGroupBox3.Controls.Add(Me.Label2)
        Me.XpGroupBox3.Controls.Add(Me.Label4)
        Me.XpGroupBox3.Controls.Add(Me.tbxSecDBPassword)
        Me.XpGroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox3.Location = New System.Drawing.Point(8, 144)
        Me.XpGroupBox3.Name = "XpGroupBox3"
        Me.XpGroupBox3.Size = New System.Drawing.Size(384, 128)
        Me.XpGroupBox3.TabIndex = 4
        Me.XpGroupBox3.TabStop = False
        Me.XpGroupBox3.Text = "Security Database"
        '
        'cmdTestSecDBConn
        '
        Me.cmdTestSecDBConn.BackColor = System.Drawing.Color.Transparent
        Me.cmdTestSecDBConn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTestSecDBConn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdTestSecDBConn.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestSecDBConn.ForeColor = System.Drawing.Color.Black
        Me.cmdTestSecDBConn.HoverImage = CType(resources.GetObject("cmdTestSecDBConn.HoverImage"), System.Drawing.Image)
        Me.cmdTestSecDBConn.Location = New System.Drawing.Point(192, 88)
        Me.cmdTestSecDBConn.Name = "cmdTestSecDBConn"
        Me.cmdTestSecDBConn.NormalImage = CType(resources.GetObject("cmdTestSecDBConn.NormalImage"), System.Drawing.Image)
        Me.cmdTestSecDBConn.PressedImage = CType(resources.GetObject("cmdTestSecDBConn.PressedImage"), System.Drawing.Image)
        Me.cmdTestSecDBConn.Size = New System.Drawing.Size(112, 32)
        Me.cmdTestSecDBConn.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdTestSecDBConn.TabIndex = 8
        Me.cmdTestSecDBConn.Text = "Test Connection"
        Me.cmdTestSecDBConn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSecDBFile
        '
        Me.cmdSecDBFile.BackColor = System.Drawing.Color.Transparent
        Me.cmdSecDBFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSecDBFile.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSecDBFile.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSecDBFile.ForeColor = System.Drawing.Color.White
        Me.cmdSecDBFile.HoverImage = CType(resources.GetObject("cmdSecDBFile.HoverImage"), System.Drawing.Image)
        Me.cmdSecDBFile.Location = New System.Drawing.Point(304, 24)
        Me.cmdSecDBFile.Name = "cmdSecDBFile"
        Me.cmdSecDBFile.NormalImage = CType(resources.GetObject("cmdSecDBFile.NormalImage"), System.Drawing.Image)
        Me.cmdSecDBFile.PressedImage = CType(resources.GetObject("cmdSecDBFile.PressedImage"), System.Drawing.Image)
        Me.cmdSecDBFile.Size = New System.Drawing.Size(72, 72)
        Me.cmdSecDBFile.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdSecDBFile.TabIndex = 7
        Me.cmdSecDBFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxSecDBFile
        '
        Me.tbxSecDBFile.Location = New System.Drawing.Point(80, 24)
        Me.tbxSecDBFile.Multiline = True
        Me.tbxSecDBFile.Name = "tbxSecDBFile"
        Me.tbxSecDBFile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxSecDBFile.Size = New System.Drawing.Size(216, 56)
        Me.tbxSecDBFile.TabIndex = 1
        Me.tbxSecDBFile.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "MS Access File Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSecDBPassword
        '
        Me.tbxSecDBPassword.Location = New System.Drawing.Point(80, 88)
        Me.tbxSecDBPassword.Name = "tbxSecDBPassword"
        Me.tbxSecDBPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxSecDBPassword.Size = New System.Drawing.Size(80, 20)
        Me.tbxSecDBPassword.TabIndex = 2
        Me.tbxSecDBPassword.Text = ""
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.TextBox5)
        Me.XpGroupBox2.Controls.Add(Me.Label5)
        Me.XpGroupBox2.Controls.Add(Me.Label6)
        Me.XpGroupBox2.Controls.Add(Me.TextBox6)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Location = New System.Drawing.Point(16, 32)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(384, 120)
        Me.XpGroupBox2.TabIndex = 4
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Security Database"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(80, 24)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(296, 56)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "File Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Password"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(80, 88)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.Text = ""
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.TextBox1)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.TextBox3)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(384, 120)
        Me.XpGroupBox1.TabIndex = 3
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Main Database"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(80, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(296, 56)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(80, 88)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = ""
        '
        'tabBackups
        '
        Me.tabBackups.Controls.Add(Me.BlendPanel3)
        Me.tabBackups.Location = New System.Drawing.Point(4, 25)
        Me.tabBackups.Name = "tabBackups"
        Me.tabBackups.Size = New System.Drawing.Size(400, 283)
        Me.tabBackups.TabIndex = 1
        Me.tabBackups.Text = "Database Backups"
        '
        'BlendPanel3
        '
        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel3.Controls.Add(Me.XpGroupBox6)
        Me.BlendPanel3.Controls.Add(Me.XpGroupBox5)
        Me.BlendPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel3.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel3.Name = "BlendPanel3"
        Me.BlendPanel3.Size = New System.Drawing.Size(400, 283)
        Me.BlendPanel3.TabIndex = 4
        '
        'XpGroupBox6
        '
        Me.XpGroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox6.Controls.Add(Me.chbBackupOnExit)
        Me.XpGroupBox6.Controls.Add(Me.chbBackupOnCompact)
        Me.XpGroupBox6.Controls.Add(Me.chbSavePasswordWithBackup)
        Me.XpGroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox6.Location = New System.Drawing.Point(8, 120)
        Me.XpGroupBox6.Name = "XpGroupBox6"
        Me.XpGroupBox6.Size = New System.Drawing.Size(384, 152)
        Me.XpGroupBox6.TabIndex = 1
        Me.XpGroupBox6.TabStop = False
        Me.XpGroupBox6.Text = "Options"
        '
        'chbBackupOnExit
        '
        Me.chbBackupOnExit.BackColor = System.Drawing.Color.Transparent
        Me.chbBackupOnExit.Checked = True
        Me.chbBackupOnExit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbBackupOnExit.Location = New System.Drawing.Point(8, 24)
        Me.chbBackupOnExit.Name = "chbBackupOnExit"
        Me.chbBackupOnExit.Size = New System.Drawing.Size(256, 24)
        Me.chbBackupOnExit.TabIndex = 0
        Me.chbBackupOnExit.Text = "Request database backup on application exit"
        '
        'chbBackupOnCompact
        '
        Me.chbBackupOnCompact.BackColor = System.Drawing.Color.Transparent
        Me.chbBackupOnCompact.Checked = True
        Me.chbBackupOnCompact.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbBackupOnCompact.Location = New System.Drawing.Point(8, 56)
        Me.chbBackupOnCompact.Name = "chbBackupOnCompact"
        Me.chbBackupOnCompact.Size = New System.Drawing.Size(256, 24)
        Me.chbBackupOnCompact.TabIndex = 0
        Me.chbBackupOnCompact.Text = "Backup Databse on Compact And Repair"
        '
        'chbSavePasswordWithBackup
        '
        Me.chbSavePasswordWithBackup.BackColor = System.Drawing.Color.Transparent
        Me.chbSavePasswordWithBackup.Checked = True
        Me.chbSavePasswordWithBackup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSavePasswordWithBackup.Location = New System.Drawing.Point(8, 88)
        Me.chbSavePasswordWithBackup.Name = "chbSavePasswordWithBackup"
        Me.chbSavePasswordWithBackup.Size = New System.Drawing.Size(256, 24)
        Me.chbSavePasswordWithBackup.TabIndex = 0
        Me.chbSavePasswordWithBackup.Text = "Save Databse Passwords On Backup"
        '
        'XpGroupBox5
        '
        Me.XpGroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox5.Controls.Add(Me.cmdBackupDirectory)
        Me.XpGroupBox5.Controls.Add(Me.tbxBackupFolder)
        Me.XpGroupBox5.Controls.Add(Me.Label9)
        Me.XpGroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox5.Name = "XpGroupBox5"
        Me.XpGroupBox5.Size = New System.Drawing.Size(384, 104)
        Me.XpGroupBox5.TabIndex = 0
        Me.XpGroupBox5.TabStop = False
        Me.XpGroupBox5.Text = "Default Backup Folder"
        '
        'cmdBackupDirectory
        '
        Me.cmdBackupDirectory.BackColor = System.Drawing.Color.Transparent
        Me.cmdBackupDirectory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBackupDirectory.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdBackupDirectory.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackupDirectory.ForeColor = System.Drawing.Color.White
        Me.cmdBackupDirectory.HoverImage = CType(resources.GetObject("cmdBackupDirectory.HoverImage"), System.Drawing.Image)
        Me.cmdBackupDirectory.Location = New System.Drawing.Point(304, 24)
        Me.cmdBackupDirectory.Name = "cmdBackupDirectory"
        Me.cmdBackupDirectory.NormalImage = CType(resources.GetObject("cmdBackupDirectory.NormalImage"), System.Drawing.Image)
        Me.cmdBackupDirectory.PressedImage = CType(resources.GetObject("cmdBackupDirectory.PressedImage"), System.Drawing.Image)
        Me.cmdBackupDirectory.Size = New System.Drawing.Size(72, 72)
        Me.cmdBackupDirectory.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdBackupDirectory.TabIndex = 5
        Me.cmdBackupDirectory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxBackupFolder
        '
        Me.tbxBackupFolder.Location = New System.Drawing.Point(80, 24)
        Me.tbxBackupFolder.Multiline = True
        Me.tbxBackupFolder.Name = "tbxBackupFolder"
        Me.tbxBackupFolder.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxBackupFolder.Size = New System.Drawing.Size(224, 56)
        Me.tbxBackupFolder.TabIndex = 2
        Me.tbxBackupFolder.Text = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Directory"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Microsoft Access|*.mdb"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky"
        '
        'FolderBrowse
        '
        Me.FolderBrowse.Description = "Browse for the backup folder"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_Database
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 366)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_DBOptions.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_Database"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database Options"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.tabcontrol1.ResumeLayout(False)
        Me.tabDatabase.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.XpGroupBox4.ResumeLayout(False)
        Me.XpGroupBox3.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.tabBackups.ResumeLayout(False)
        Me.BlendPanel3.ResumeLayout(False)
        Me.XpGroupBox6.ResumeLayout(False)
        Me.XpGroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region "Variables and Declarations"
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents tabcontrol1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Protected Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents XpGroupBox3 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents XpGroupBox4 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Protected Friend WithEvents BlendPanel3 As VbPowerPack.BlendPanel
    Friend WithEvents XpGroupBox5 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents XpGroupBox6 As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxMainDBFile As System.Windows.Forms.TextBox
    Friend WithEvents tbxMainDBPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbxSecDBFile As System.Windows.Forms.TextBox
    Friend WithEvents tbxSecDBPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdMainDBFile As VbPowerPack.ImageButton
    Friend WithEvents cmdSecDBFile As VbPowerPack.ImageButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdTestMainDBConn As VbPowerPack.ImageButton
    Friend WithEvents cmdTestSecDBConn As VbPowerPack.ImageButton
    Friend WithEvents cmdBackupDirectory As VbPowerPack.ImageButton
    Friend WithEvents FolderBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tbxBackupFolder As System.Windows.Forms.TextBox
    Friend WithEvents tabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents tabBackups As System.Windows.Forms.TabPage
    Friend WithEvents chbBackupOnExit As NETXP.Controls.XPCheckBox
    Friend WithEvents chbBackupOnCompact As NETXP.Controls.XPCheckBox
    Friend WithEvents chbSavePasswordWithBackup As NETXP.Controls.XPCheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

#End Region

End Class
