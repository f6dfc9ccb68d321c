<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDB_Restore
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
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lstviewLastBackups As System.Windows.Forms.ListView
    Friend WithEvents colmCreatedDTE As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmModDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmFilePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdBackupPath As NETXP.Controls.XPButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateCreated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdLoadAll As NETXP.Controls.XPButton
    Friend WithEvents tbxBackFolder As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdRestore As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents mnuRestoreDB As System.Windows.Forms.MenuItem
    Friend WithEvents imglist_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cntxtMnu_RestoreGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDB_Restore))
        Me.dtpDateCreated = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdLoadAll = New NETXP.Controls.XPButton()
        Me.imglist_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdBackupPath = New NETXP.Controls.XPButton()
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdRestore = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.lstviewLastBackups = New System.Windows.Forms.ListView()
        Me.colmCreatedDTE = New System.Windows.Forms.ColumnHeader()
        Me.colmModDate = New System.Windows.Forms.ColumnHeader()
        Me.colmFileName = New System.Windows.Forms.ColumnHeader()
        Me.colmSize = New System.Windows.Forms.ColumnHeader()
        Me.colmFilePath = New System.Windows.Forms.ColumnHeader()
        Me.cntxtMnu_RestoreGrid = New System.Windows.Forms.ContextMenu()
        Me.mnuRestoreDB = New System.Windows.Forms.MenuItem()
        Me.tbxBackFolder = New System.Windows.Forms.TextBox()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpDateCreated
        '
        Me.dtpDateCreated.CustomFormat = "dd MMMM yyyy"
        Me.dtpDateCreated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateCreated.Location = New System.Drawing.Point(112, 88)
        Me.dtpDateCreated.Name = "dtpDateCreated"
        Me.dtpDateCreated.Size = New System.Drawing.Size(136, 20)
        Me.dtpDateCreated.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Previous Backups"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLoadAll.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadAll.ForeColor = System.Drawing.Color.Black
        Me.cmdLoadAll.ImageIndex = 6
        Me.cmdLoadAll.Location = New System.Drawing.Point(256, 88)
        Me.cmdLoadAll.Name = "cmdLoadAll"
        Me.cmdLoadAll.Size = New System.Drawing.Size(64, 24)
        Me.cmdLoadAll.TabIndex = 8
        Me.cmdLoadAll.Text = "Load All"
        Me.cmdLoadAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'imglist_Icons
        '
        Me.imglist_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglist_Icons.ImageStream = CType(resources.GetObject("imglist_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Restore From"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdBackupPath
        '
        Me.cmdBackupPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackupPath.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackupPath.ForeColor = System.Drawing.Color.Black
        Me.cmdBackupPath.ImageIndex = 2
        Me.cmdBackupPath.Location = New System.Drawing.Point(480, 56)
        Me.cmdBackupPath.Name = "cmdBackupPath"
        Me.cmdBackupPath.Size = New System.Drawing.Size(56, 24)
        Me.cmdBackupPath.TabIndex = 5
        Me.cmdBackupPath.Text = "Folder"
        Me.cmdBackupPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommandBar1
        '
        Me.CommandBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem1, Me.cmdRestore})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(832, 41)
        Me.CommandBar1.TabIndex = 1
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdRestore
        '
        Me.cmdRestore.Image = CType(resources.GetObject("cmdRestore.Image"), System.Drawing.Image)
        Me.cmdRestore.PadHorizontal = 10
        Me.cmdRestore.PadVertical = 8
        Me.cmdRestore.ShowText = True
        Me.cmdRestore.Text = "Restore Now!"
        '
        'lstviewLastBackups
        '
        Me.lstviewLastBackups.AllowColumnReorder = True
        Me.lstviewLastBackups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewLastBackups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCreatedDTE, Me.colmModDate, Me.colmFileName, Me.colmSize, Me.colmFilePath})
        Me.lstviewLastBackups.ContextMenu = Me.cntxtMnu_RestoreGrid
        Me.lstviewLastBackups.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewLastBackups.FullRowSelect = True
        Me.lstviewLastBackups.GridLines = True
        Me.lstviewLastBackups.LargeImageList = Me.imglist_Icons
        Me.lstviewLastBackups.Location = New System.Drawing.Point(0, 120)
        Me.lstviewLastBackups.Name = "lstviewLastBackups"
        Me.lstviewLastBackups.Size = New System.Drawing.Size(784, 392)
        Me.lstviewLastBackups.SmallImageList = Me.imglist_Icons
        Me.lstviewLastBackups.StateImageList = Me.imglist_Icons
        Me.lstviewLastBackups.TabIndex = 3
        Me.lstviewLastBackups.View = System.Windows.Forms.View.Details
        '
        'colmCreatedDTE
        '
        Me.colmCreatedDTE.Text = "Created Date"
        Me.colmCreatedDTE.Width = 170
        '
        'colmModDate
        '
        Me.colmModDate.Text = "Modified Date"
        Me.colmModDate.Width = 130
        '
        'colmFileName
        '
        Me.colmFileName.Text = "File Name"
        Me.colmFileName.Width = 230
        '
        'colmSize
        '
        Me.colmSize.Text = "Size"
        '
        'colmFilePath
        '
        Me.colmFilePath.Text = "File Path"
        Me.colmFilePath.Width = 250
        '
        'cntxtMnu_RestoreGrid
        '
        Me.cntxtMnu_RestoreGrid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRestoreDB})
        '
        'mnuRestoreDB
        '
        Me.mnuRestoreDB.Index = 0
        Me.mnuRestoreDB.Text = "Restore Database"
        '
        'tbxBackFolder
        '
        Me.tbxBackFolder.Location = New System.Drawing.Point(112, 56)
        Me.tbxBackFolder.Name = "tbxBackFolder"
        Me.tbxBackFolder.ReadOnly = True
        Me.tbxBackFolder.Size = New System.Drawing.Size(360, 20)
        Me.tbxBackFolder.TabIndex = 12
        Me.tbxBackFolder.Text = ""
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.dtpDateCreated)
        Me.BlendPanel1.Controls.Add(Me.cmdLoadAll)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Controls.Add(Me.tbxBackFolder)
        Me.BlendPanel1.Controls.Add(Me.cmdBackupPath)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.CommandBar1)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(784, 144)
        Me.BlendPanel1.TabIndex = 13
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmDB_Restore
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(784, 510)
        Me.Controls.Add(Me.lstviewLastBackups)
        Me.Controls.Add(Me.BlendPanel1)
        Me.HelpProvider1.SetHelpKeyword(Me, "DB_Restorations.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDB_Restore"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restore Database"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
