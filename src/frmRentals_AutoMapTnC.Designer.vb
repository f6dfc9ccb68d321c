Imports NETXP.Controls.Bars
Imports VbPowerPack
Imports System.Drawing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmRentals_AutoMapTnC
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdScan As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lblScanPath As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Protected Friend WithEvents grpDefaultDir As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxTrailerdir As System.Windows.Forms.TextBox
    Friend WithEvents tbxCoverdir As System.Windows.Forms.TextBox
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lstViewTrailers As System.Windows.Forms.ListView
    Friend WithEvents lstviewCovers As System.Windows.Forms.ListView
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents colmTrailer As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCovTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCover As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTRentalID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCRentalID As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents colmCoverPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColmTrailerPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTotalTrailers As System.Windows.Forms.Label
    Friend WithEvents tabTrailers As System.Windows.Forms.TabPage
    Friend WithEvents tabCovers As System.Windows.Forms.TabPage
    Protected Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Friend WithEvents tabFiles As System.Windows.Forms.TabControl
    Protected Friend WithEvents XpGroupBox3 As NETXP.Controls.XPGroupBox
    Friend WithEvents rdoScanNewTrailers As System.Windows.Forms.RadioButton
    Friend WithEvents rdoScanAllTrailers As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSanAllNewCovers As System.Windows.Forms.RadioButton
    Friend WithEvents rdoScanAllCovers As System.Windows.Forms.RadioButton
    Friend WithEvents lblTotalCovers As System.Windows.Forms.Label
    Friend WithEvents pgbarStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_AutoMapTnC))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdScan = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.tabFiles = New System.Windows.Forms.TabControl
        Me.tabTrailers = New System.Windows.Forms.TabPage
        Me.lstViewTrailers = New System.Windows.Forms.ListView
        Me.colmTRentalID = New System.Windows.Forms.ColumnHeader
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.colmTrailer = New System.Windows.Forms.ColumnHeader
        Me.ColmTrailerPath = New System.Windows.Forms.ColumnHeader
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.tabCovers = New System.Windows.Forms.TabPage
        Me.lstviewCovers = New System.Windows.Forms.ListView
        Me.colmCRentalID = New System.Windows.Forms.ColumnHeader
        Me.colmCovTitle = New System.Windows.Forms.ColumnHeader
        Me.colmCover = New System.Windows.Forms.ColumnHeader
        Me.colmCoverPath = New System.Windows.Forms.ColumnHeader
        Me.grpDefaultDir = New NETXP.Controls.XPGroupBox
        Me.tbxTrailerdir = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblScanPath = New System.Windows.Forms.Label
        Me.tbxCoverdir = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.pgbarStatus = New System.Windows.Forms.ProgressBar
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblTotalTrailers = New System.Windows.Forms.Label
        Me.lblTotalCovers = New System.Windows.Forms.Label
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.rdoScanNewTrailers = New System.Windows.Forms.RadioButton
        Me.rdoScanAllTrailers = New System.Windows.Forms.RadioButton
        Me.XpGroupBox3 = New NETXP.Controls.XPGroupBox
        Me.rdoSanAllNewCovers = New System.Windows.Forms.RadioButton
        Me.rdoScanAllCovers = New System.Windows.Forms.RadioButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.tabFiles.SuspendLayout()
        Me.tabTrailers.SuspendLayout()
        Me.tabCovers.SuspendLayout()
        Me.grpDefaultDir.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
        Me.XpGroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdScan, Me.cmdSep2, Me.cmdSave, Me.cmdSep3})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(712, 39)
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
        'cmdScan
        '
        Me.cmdScan.Image = CType(resources.GetObject("cmdScan.Image"), System.Drawing.Image)
        Me.cmdScan.PadHorizontal = 10
        Me.cmdScan.ShowText = True
        Me.cmdScan.Text = "Scan Folders"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save Trailers and Covers"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.tabFiles)
        Me.BlendPanel1.Controls.Add(Me.grpDefaultDir)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox3)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(712, 495)
        Me.BlendPanel1.TabIndex = 3
        '
        'tabFiles
        '
        Me.tabFiles.Controls.Add(Me.tabTrailers)
        Me.tabFiles.Controls.Add(Me.tabCovers)
        Me.tabFiles.Location = New System.Drawing.Point(0, 224)
        Me.tabFiles.Name = "tabFiles"
        Me.tabFiles.SelectedIndex = 0
        Me.tabFiles.Size = New System.Drawing.Size(712, 272)
        Me.tabFiles.TabIndex = 2
        '
        'tabTrailers
        '
        Me.tabTrailers.Controls.Add(Me.lstViewTrailers)
        Me.tabTrailers.Location = New System.Drawing.Point(4, 25)
        Me.tabTrailers.Name = "tabTrailers"
        Me.tabTrailers.Size = New System.Drawing.Size(704, 243)
        Me.tabTrailers.TabIndex = 0
        Me.tabTrailers.Text = "Trailers Found"
        '
        'lstViewTrailers
        '
        Me.lstViewTrailers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmTRentalID, Me.colmTitle, Me.colmTrailer, Me.ColmTrailerPath})
        Me.lstViewTrailers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstViewTrailers.FullRowSelect = True
        Me.lstViewTrailers.GridLines = True
        Me.lstViewTrailers.LargeImageList = Me.imgList_Icons
        Me.lstViewTrailers.Location = New System.Drawing.Point(0, 0)
        Me.lstViewTrailers.Name = "lstViewTrailers"
        Me.lstViewTrailers.Size = New System.Drawing.Size(704, 243)
        Me.lstViewTrailers.SmallImageList = Me.imgList_Icons
        Me.lstViewTrailers.StateImageList = Me.imgList_Icons
        Me.lstViewTrailers.TabIndex = 0
        Me.lstViewTrailers.View = System.Windows.Forms.View.Details
        '
        'colmTRentalID
        '
        Me.colmTRentalID.Text = "No#"
        Me.colmTRentalID.Width = 70
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 160
        '
        'colmTrailer
        '
        Me.colmTrailer.Text = "Trailer Filename"
        Me.colmTrailer.Width = 160
        '
        'ColmTrailerPath
        '
        Me.ColmTrailerPath.Text = "Path"
        Me.ColmTrailerPath.Width = 300
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabCovers
        '
        Me.tabCovers.Controls.Add(Me.lstviewCovers)
        Me.tabCovers.Location = New System.Drawing.Point(4, 25)
        Me.tabCovers.Name = "tabCovers"
        Me.tabCovers.Size = New System.Drawing.Size(704, 243)
        Me.tabCovers.TabIndex = 1
        Me.tabCovers.Text = "Covers Found"
        '
        'lstviewCovers
        '
        Me.lstviewCovers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCRentalID, Me.colmCovTitle, Me.colmCover, Me.colmCoverPath})
        Me.lstviewCovers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstviewCovers.FullRowSelect = True
        Me.lstviewCovers.GridLines = True
        Me.lstviewCovers.LargeImageList = Me.imgList_Icons
        Me.lstviewCovers.Location = New System.Drawing.Point(0, 0)
        Me.lstviewCovers.Name = "lstviewCovers"
        Me.lstviewCovers.Size = New System.Drawing.Size(704, 243)
        Me.lstviewCovers.SmallImageList = Me.imgList_Icons
        Me.lstviewCovers.StateImageList = Me.imgList_Icons
        Me.lstviewCovers.TabIndex = 0
        Me.lstviewCovers.View = System.Windows.Forms.View.Details
        '
        'colmCRentalID
        '
        Me.colmCRentalID.Text = "No#"
        Me.colmCRentalID.Width = 70
        '
        'colmCovTitle
        '
        Me.colmCovTitle.Text = "Title"
        Me.colmCovTitle.Width = 160
        '
        'colmCover
        '
        Me.colmCover.Text = "Cover Filename"
        Me.colmCover.Width = 160
        '
        'colmCoverPath
        '
        Me.colmCoverPath.Text = "Path"
        Me.colmCoverPath.Width = 300
        '
        'grpDefaultDir
        '
        Me.grpDefaultDir.BackColor = System.Drawing.SystemColors.Control
        Me.grpDefaultDir.Controls.Add(Me.tbxTrailerdir)
        Me.grpDefaultDir.Controls.Add(Me.Label2)
        Me.grpDefaultDir.Controls.Add(Me.lblScanPath)
        Me.grpDefaultDir.Controls.Add(Me.tbxCoverdir)
        Me.grpDefaultDir.Controls.Add(Me.Label3)
        Me.grpDefaultDir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDefaultDir.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDefaultDir.Location = New System.Drawing.Point(8, 8)
        Me.grpDefaultDir.Name = "grpDefaultDir"
        Me.grpDefaultDir.Size = New System.Drawing.Size(408, 112)
        Me.grpDefaultDir.TabIndex = 0
        Me.grpDefaultDir.TabStop = False
        Me.grpDefaultDir.Text = "Default Directories"
        '
        'tbxTrailerdir
        '
        Me.tbxTrailerdir.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTrailerdir.Location = New System.Drawing.Point(64, 48)
        Me.tbxTrailerdir.Name = "tbxTrailerdir"
        Me.tbxTrailerdir.ReadOnly = True
        Me.tbxTrailerdir.Size = New System.Drawing.Size(336, 20)
        Me.tbxTrailerdir.TabIndex = 2
        Me.tbxTrailerdir.TabStop = False
        Me.tbxTrailerdir.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Trailers:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScanPath
        '
        Me.lblScanPath.BackColor = System.Drawing.Color.Transparent
        Me.lblScanPath.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanPath.ForeColor = System.Drawing.Color.Black
        Me.lblScanPath.Location = New System.Drawing.Point(8, 24)
        Me.lblScanPath.Name = "lblScanPath"
        Me.lblScanPath.Size = New System.Drawing.Size(344, 24)
        Me.lblScanPath.TabIndex = 1
        Me.lblScanPath.Text = "Note: All trailers must be saved to the default directory."
        Me.lblScanPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCoverdir
        '
        Me.tbxCoverdir.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCoverdir.Location = New System.Drawing.Point(64, 80)
        Me.tbxCoverdir.Name = "tbxCoverdir"
        Me.tbxCoverdir.ReadOnly = True
        Me.tbxCoverdir.Size = New System.Drawing.Size(336, 20)
        Me.tbxCoverdir.TabIndex = 2
        Me.tbxCoverdir.TabStop = False
        Me.tbxCoverdir.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Covers:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.pgbarStatus)
        Me.XpGroupBox1.Controls.Add(Me.lblStatus)
        Me.XpGroupBox1.Controls.Add(Me.lblTotalTrailers)
        Me.XpGroupBox1.Controls.Add(Me.lblTotalCovers)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 128)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(696, 88)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Progress"
        '
        'pgbarStatus
        '
        Me.pgbarStatus.Location = New System.Drawing.Point(8, 56)
        Me.pgbarStatus.Name = "pgbarStatus"
        Me.pgbarStatus.Size = New System.Drawing.Size(680, 23)
        Me.pgbarStatus.TabIndex = 4
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("James Fajardo", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(8, 24)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(216, 24)
        Me.lblStatus.TabIndex = 3
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalTrailers
        '
        Me.lblTotalTrailers.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTrailers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTrailers.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTrailers.Location = New System.Drawing.Point(328, 24)
        Me.lblTotalTrailers.Name = "lblTotalTrailers"
        Me.lblTotalTrailers.Size = New System.Drawing.Size(120, 24)
        Me.lblTotalTrailers.TabIndex = 1
        Me.lblTotalTrailers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalCovers
        '
        Me.lblTotalCovers.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCovers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCovers.ForeColor = System.Drawing.Color.Black
        Me.lblTotalCovers.Location = New System.Drawing.Point(480, 24)
        Me.lblTotalCovers.Name = "lblTotalCovers"
        Me.lblTotalCovers.Size = New System.Drawing.Size(120, 24)
        Me.lblTotalCovers.TabIndex = 1
        Me.lblTotalCovers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.rdoScanNewTrailers)
        Me.XpGroupBox2.Controls.Add(Me.rdoScanAllTrailers)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.Location = New System.Drawing.Point(424, 8)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(280, 48)
        Me.XpGroupBox2.TabIndex = 0
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Scan Options (Trailers)"
        '
        'rdoScanNewTrailers
        '
        Me.rdoScanNewTrailers.BackColor = System.Drawing.Color.Transparent
        Me.rdoScanNewTrailers.Checked = True
        Me.rdoScanNewTrailers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoScanNewTrailers.Location = New System.Drawing.Point(8, 24)
        Me.rdoScanNewTrailers.Name = "rdoScanNewTrailers"
        Me.rdoScanNewTrailers.Size = New System.Drawing.Size(136, 24)
        Me.rdoScanNewTrailers.TabIndex = 0
        Me.rdoScanNewTrailers.TabStop = True
        Me.rdoScanNewTrailers.Text = "Scan All New Trailers"
        '
        'rdoScanAllTrailers
        '
        Me.rdoScanAllTrailers.BackColor = System.Drawing.Color.Transparent
        Me.rdoScanAllTrailers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoScanAllTrailers.Location = New System.Drawing.Point(152, 24)
        Me.rdoScanAllTrailers.Name = "rdoScanAllTrailers"
        Me.rdoScanAllTrailers.TabIndex = 0
        Me.rdoScanAllTrailers.Text = "Scan All Trailers"
        '
        'XpGroupBox3
        '
        Me.XpGroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox3.Controls.Add(Me.rdoSanAllNewCovers)
        Me.XpGroupBox3.Controls.Add(Me.rdoScanAllCovers)
        Me.XpGroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox3.Location = New System.Drawing.Point(424, 64)
        Me.XpGroupBox3.Name = "XpGroupBox3"
        Me.XpGroupBox3.Size = New System.Drawing.Size(280, 56)
        Me.XpGroupBox3.TabIndex = 0
        Me.XpGroupBox3.TabStop = False
        Me.XpGroupBox3.Text = "Scan Options (Covers)"
        '
        'rdoSanAllNewCovers
        '
        Me.rdoSanAllNewCovers.BackColor = System.Drawing.Color.Transparent
        Me.rdoSanAllNewCovers.Checked = True
        Me.rdoSanAllNewCovers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSanAllNewCovers.Location = New System.Drawing.Point(8, 24)
        Me.rdoSanAllNewCovers.Name = "rdoSanAllNewCovers"
        Me.rdoSanAllNewCovers.Size = New System.Drawing.Size(136, 24)
        Me.rdoSanAllNewCovers.TabIndex = 0
        Me.rdoSanAllNewCovers.TabStop = True
        Me.rdoSanAllNewCovers.Text = "Scan All New Covers"
        '
        'rdoScanAllCovers
        '
        Me.rdoScanAllCovers.BackColor = System.Drawing.Color.Transparent
        Me.rdoScanAllCovers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoScanAllCovers.Location = New System.Drawing.Point(152, 24)
        Me.rdoScanAllCovers.Name = "rdoScanAllCovers"
        Me.rdoScanAllCovers.TabIndex = 0
        Me.rdoScanAllCovers.Text = "Scan All Covers"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_AutoMapTnC
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 534)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_AutoMapTrailers.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRentals_AutoMapTnC"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto-Map Trailers and Covers"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.tabFiles.ResumeLayout(False)
        Me.tabTrailers.ResumeLayout(False)
        Me.tabCovers.ResumeLayout(False)
        Me.grpDefaultDir.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.XpGroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
