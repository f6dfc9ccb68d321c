Partial Class frmDB_Backup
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

    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdBackup As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdBackupPath As NETXP.Controls.XPButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents grpDetails As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVJSec_Mod As System.Windows.Forms.Label
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents colmModDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents imglist_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cntxtMnu_BackupGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdLoadAll As NETXP.Controls.XPButton
    Friend WithEvents dtpDateCreated As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbxBacktoFolder As System.Windows.Forms.TextBox
    Friend WithEvents pgProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblVJMain_Mod As System.Windows.Forms.Label
    Friend WithEvents lblVJMain_Size As System.Windows.Forms.Label
    Friend WithEvents mnuCompact As System.Windows.Forms.MenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdBackupNow As NETXP.Controls.XPButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cntxtRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents lstviewLastBackups As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chbBackupSecurity As NETXP.Controls.XPCheckBox
    Friend WithEvents chbBackupMain As NETXP.Controls.XPCheckBox
    Friend WithEvents colmFilePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents colmCreatedDTE As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblVJSec_Size As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel2 As NETXP.Controls.XPButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDB_Backup))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.pgProgress = New System.Windows.Forms.ProgressBar()
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdBackup = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxBacktoFolder = New System.Windows.Forms.TextBox()
        Me.cmdBackupPath = New NETXP.Controls.XPButton()
        Me.imglist_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.dtpDateCreated = New System.Windows.Forms.DateTimePicker()
        Me.grpDetails = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblVJMain_Size = New System.Windows.Forms.Label()
        Me.lblVJMain_Mod = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblVJSec_Size = New System.Windows.Forms.Label()
        Me.lblVJSec_Mod = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chbBackupMain = New NETXP.Controls.XPCheckBox()
        Me.chbBackupSecurity = New NETXP.Controls.XPCheckBox()
        Me.cmdBackupNow = New NETXP.Controls.XPButton()
        Me.cmdCancel2 = New NETXP.Controls.XPButton()
        Me.cmdLoadAll = New NETXP.Controls.XPButton()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.lstviewLastBackups = New System.Windows.Forms.ListView()
        Me.colmCreatedDTE = New System.Windows.Forms.ColumnHeader()
        Me.colmModDate = New System.Windows.Forms.ColumnHeader()
        Me.colmFileName = New System.Windows.Forms.ColumnHeader()
        Me.colmSize = New System.Windows.Forms.ColumnHeader()
        Me.colmFilePath = New System.Windows.Forms.ColumnHeader()
        Me.cntxtMnu_BackupGrid = New System.Windows.Forms.ContextMenu()
        Me.cntxtRefresh = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuCompact = New System.Windows.Forms.MenuItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.grpDetails.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.Controls.Add(Me.pgProgress)
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem1, Me.cmdBackup})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(800, 39)
        Me.CommandBar1.TabIndex = 0
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'pgProgress
        '
        Me.pgProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgProgress.Location = New System.Drawing.Point(249, 9)
        Me.pgProgress.Name = "pgProgress"
        Me.pgProgress.Size = New System.Drawing.Size(536, 23)
        Me.pgProgress.TabIndex = 0
        Me.pgProgress.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdBackup
        '
        Me.cmdBackup.Image = CType(resources.GetObject("cmdBackup.Image"), System.Drawing.Image)
        Me.cmdBackup.PadHorizontal = 10
        Me.cmdBackup.ShowText = True
        Me.cmdBackup.Text = "Backup Now!"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Backup to Folder:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxBacktoFolder
        '
        Me.tbxBacktoFolder.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBacktoFolder.ForeColor = System.Drawing.Color.Black
        Me.tbxBacktoFolder.Location = New System.Drawing.Point(16, 40)
        Me.tbxBacktoFolder.Multiline = True
        Me.tbxBacktoFolder.Name = "tbxBacktoFolder"
        Me.tbxBacktoFolder.ReadOnly = True
        Me.tbxBacktoFolder.Size = New System.Drawing.Size(392, 24)
        Me.tbxBacktoFolder.TabIndex = 4
        Me.tbxBacktoFolder.TabStop = False
        Me.tbxBacktoFolder.Text = ""
        '
        'cmdBackupPath
        '
        Me.cmdBackupPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackupPath.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackupPath.ForeColor = System.Drawing.Color.Black
        Me.cmdBackupPath.ImageIndex = 2
        Me.cmdBackupPath.ImageList = Me.imglist_Icons
        Me.cmdBackupPath.Location = New System.Drawing.Point(416, 40)
        Me.cmdBackupPath.Name = "cmdBackupPath"
        Me.cmdBackupPath.Size = New System.Drawing.Size(64, 24)
        Me.cmdBackupPath.TabIndex = 2
        Me.cmdBackupPath.Text = "Folder"
        Me.cmdBackupPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'imglist_Icons
        '
        Me.imglist_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglist_Icons.ImageStream = CType(resources.GetObject("imglist_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Previous Backups"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.dtpDateCreated)
        Me.BlendPanel1.Controls.Add(Me.grpDetails)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.GroupBox1)
        Me.BlendPanel1.Controls.Add(Me.GroupBox2)
        Me.BlendPanel1.Controls.Add(Me.cmdBackupNow)
        Me.BlendPanel1.Controls.Add(Me.cmdCancel2)
        Me.BlendPanel1.Controls.Add(Me.cmdLoadAll)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 38)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(800, 226)
        Me.BlendPanel1.TabIndex = 1
        '
        'dtpDateCreated
        '
        Me.dtpDateCreated.CustomFormat = "dd MMMM yyyy"
        Me.dtpDateCreated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateCreated.Location = New System.Drawing.Point(120, 184)
        Me.dtpDateCreated.Name = "dtpDateCreated"
        Me.dtpDateCreated.Size = New System.Drawing.Size(136, 20)
        Me.dtpDateCreated.TabIndex = 4
        '
        'grpDetails
        '
        Me.grpDetails.BackColor = System.Drawing.Color.Transparent
        Me.grpDetails.Controls.Add(Me.Label3)
        Me.grpDetails.Controls.Add(Me.Label4)
        Me.grpDetails.Controls.Add(Me.lblVJMain_Size)
        Me.grpDetails.Controls.Add(Me.lblVJMain_Mod)
        Me.grpDetails.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDetails.ForeColor = System.Drawing.Color.White
        Me.grpDetails.Location = New System.Drawing.Point(8, 88)
        Me.grpDetails.Name = "grpDetails"
        Me.grpDetails.Size = New System.Drawing.Size(256, 88)
        Me.grpDetails.TabIndex = 2
        Me.grpDetails.TabStop = False
        Me.grpDetails.Text = "Video Junky Main Database Details"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "File Size:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Last Modified:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVJMain_Size
        '
        Me.lblVJMain_Size.BackColor = System.Drawing.Color.Transparent
        Me.lblVJMain_Size.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVJMain_Size.ForeColor = System.Drawing.Color.Black
        Me.lblVJMain_Size.Location = New System.Drawing.Point(104, 24)
        Me.lblVJMain_Size.Name = "lblVJMain_Size"
        Me.lblVJMain_Size.Size = New System.Drawing.Size(128, 23)
        Me.lblVJMain_Size.TabIndex = 3
        Me.lblVJMain_Size.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVJMain_Mod
        '
        Me.lblVJMain_Mod.BackColor = System.Drawing.Color.Transparent
        Me.lblVJMain_Mod.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVJMain_Mod.ForeColor = System.Drawing.Color.Black
        Me.lblVJMain_Mod.Location = New System.Drawing.Point(104, 56)
        Me.lblVJMain_Mod.Name = "lblVJMain_Mod"
        Me.lblVJMain_Mod.Size = New System.Drawing.Size(128, 23)
        Me.lblVJMain_Mod.TabIndex = 3
        Me.lblVJMain_Mod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblVJSec_Size)
        Me.GroupBox1.Controls.Add(Me.lblVJSec_Mod)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(280, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 88)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Security Database Details"
        '
        'lblVJSec_Size
        '
        Me.lblVJSec_Size.BackColor = System.Drawing.Color.Transparent
        Me.lblVJSec_Size.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVJSec_Size.ForeColor = System.Drawing.Color.Black
        Me.lblVJSec_Size.Location = New System.Drawing.Point(96, 24)
        Me.lblVJSec_Size.Name = "lblVJSec_Size"
        Me.lblVJSec_Size.Size = New System.Drawing.Size(136, 23)
        Me.lblVJSec_Size.TabIndex = 7
        Me.lblVJSec_Size.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVJSec_Mod
        '
        Me.lblVJSec_Mod.BackColor = System.Drawing.Color.Transparent
        Me.lblVJSec_Mod.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVJSec_Mod.ForeColor = System.Drawing.Color.Black
        Me.lblVJSec_Mod.Location = New System.Drawing.Point(96, 56)
        Me.lblVJSec_Mod.Name = "lblVJSec_Mod"
        Me.lblVJSec_Mod.Size = New System.Drawing.Size(136, 23)
        Me.lblVJSec_Mod.TabIndex = 6
        Me.lblVJSec_Mod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "File Size:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Last Modified:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.chbBackupMain)
        Me.GroupBox2.Controls.Add(Me.tbxBacktoFolder)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cmdBackupPath)
        Me.GroupBox2.Controls.Add(Me.chbBackupSecurity)
        Me.GroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(528, 72)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Video Junky Main Database Details"
        '
        'chbBackupMain
        '
        Me.chbBackupMain.BackColor = System.Drawing.Color.Transparent
        Me.chbBackupMain.Checked = True
        Me.chbBackupMain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbBackupMain.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbBackupMain.ForeColor = System.Drawing.Color.Black
        Me.chbBackupMain.Location = New System.Drawing.Point(232, 16)
        Me.chbBackupMain.Name = "chbBackupMain"
        Me.chbBackupMain.Size = New System.Drawing.Size(136, 24)
        Me.chbBackupMain.TabIndex = 0
        Me.chbBackupMain.Text = "Backup Main Storage"
        '
        'chbBackupSecurity
        '
        Me.chbBackupSecurity.BackColor = System.Drawing.Color.Transparent
        Me.chbBackupSecurity.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbBackupSecurity.ForeColor = System.Drawing.Color.Black
        Me.chbBackupSecurity.Location = New System.Drawing.Point(384, 16)
        Me.chbBackupSecurity.Name = "chbBackupSecurity"
        Me.chbBackupSecurity.Size = New System.Drawing.Size(136, 24)
        Me.chbBackupSecurity.TabIndex = 1
        Me.chbBackupSecurity.Text = "Backup Security Info"
        '
        'cmdBackupNow
        '
        Me.cmdBackupNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackupNow.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackupNow.ForeColor = System.Drawing.Color.Black
        Me.cmdBackupNow.ImageIndex = 0
        Me.cmdBackupNow.ImageList = Me.imglist_Icons
        Me.cmdBackupNow.Location = New System.Drawing.Point(816, 8)
        Me.cmdBackupNow.Name = "cmdBackupNow"
        Me.cmdBackupNow.Size = New System.Drawing.Size(72, 32)
        Me.cmdBackupNow.TabIndex = 2
        Me.cmdBackupNow.Text = "Backup"
        Me.cmdBackupNow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel2
        '
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel2.ForeColor = System.Drawing.Color.Black
        Me.cmdCancel2.ImageIndex = 7
        Me.cmdCancel2.ImageList = Me.imglist_Icons
        Me.cmdCancel2.Location = New System.Drawing.Point(816, 56)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.Size = New System.Drawing.Size(72, 32)
        Me.cmdCancel2.TabIndex = 2
        Me.cmdCancel2.Text = "Cancel"
        Me.cmdCancel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLoadAll.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadAll.ForeColor = System.Drawing.Color.Black
        Me.cmdLoadAll.ImageIndex = 6
        Me.cmdLoadAll.ImageList = Me.imglist_Icons
        Me.cmdLoadAll.Location = New System.Drawing.Point(272, 184)
        Me.cmdLoadAll.Name = "cmdLoadAll"
        Me.cmdLoadAll.Size = New System.Drawing.Size(72, 24)
        Me.cmdLoadAll.TabIndex = 2
        Me.cmdLoadAll.Text = "Load All"
        Me.cmdLoadAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstviewLastBackups
        '
        Me.lstviewLastBackups.AllowColumnReorder = True
        Me.lstviewLastBackups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewLastBackups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCreatedDTE, Me.colmModDate, Me.colmFileName, Me.colmSize, Me.colmFilePath})
        Me.lstviewLastBackups.ContextMenu = Me.cntxtMnu_BackupGrid
        Me.lstviewLastBackups.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewLastBackups.FullRowSelect = True
        Me.lstviewLastBackups.GridLines = True
        Me.lstviewLastBackups.LargeImageList = Me.imglist_Icons
        Me.lstviewLastBackups.Location = New System.Drawing.Point(0, 256)
        Me.lstviewLastBackups.Name = "lstviewLastBackups"
        Me.lstviewLastBackups.Size = New System.Drawing.Size(800, 231)
        Me.lstviewLastBackups.SmallImageList = Me.imglist_Icons
        Me.lstviewLastBackups.StateImageList = Me.imglist_Icons
        Me.lstviewLastBackups.TabIndex = 2
        Me.lstviewLastBackups.TabStop = False
        Me.lstviewLastBackups.View = System.Windows.Forms.View.Details
        '
        'colmCreatedDTE
        '
        Me.colmCreatedDTE.Text = "Created Date"
        Me.colmCreatedDTE.Width = 150
        '
        'colmModDate
        '
        Me.colmModDate.Text = "Modified Date"
        Me.colmModDate.Width = 120
        '
        'colmFileName
        '
        Me.colmFileName.Text = "File Name"
        Me.colmFileName.Width = 220
        '
        'colmSize
        '
        Me.colmSize.Text = "Size"
        Me.colmSize.Width = 80
        '
        'colmFilePath
        '
        Me.colmFilePath.Text = "File Path"
        Me.colmFilePath.Width = 250
        '
        'cntxtMnu_BackupGrid
        '
        Me.cntxtMnu_BackupGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cntxtRefresh, Me.MenuItem1, Me.mnuCompact})
        '
        'cntxtRefresh
        '
        Me.cntxtRefresh.Index = 0
        Me.cntxtRefresh.Text = "Refresh"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mnuCompact
        '
        Me.mnuCompact.Index = 2
        Me.mnuCompact.Text = "Compact"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmDB_Backup
        '
        Me.AcceptButton = Me.cmdBackupNow
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(800, 485)
        Me.Controls.Add(Me.lstviewLastBackups)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "DB_Creating_Backups.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDB_Backup"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup Database"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpDetails.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
