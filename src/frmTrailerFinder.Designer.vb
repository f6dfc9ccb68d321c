Partial Class frmTrailerFinder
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
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents pnlPlaylist As System.Windows.Forms.Panel
    Friend WithEvents lstviewPlaylist As System.Windows.Forms.ListView
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lstviewTrailersFound As System.Windows.Forms.ListView
    Friend WithEvents tbxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents pgbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblBusyMsg As System.Windows.Forms.Label
    Friend WithEvents cmdFind As VbPowerPack.ImageButton
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPause As VbPowerPack.ImageButton
    Friend WithEvents cmdPlay As VbPowerPack.ImageButton
    Friend WithEvents cmdBack As VbPowerPack.ImageButton
    Friend WithEvents cmdNext As VbPowerPack.ImageButton
    Friend WithEvents colmPlTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlFindTrailer As System.Windows.Forms.Panel
    Friend WithEvents cmdLoadRentals As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAllWithTrailers As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLoadAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents BlendPanel3 As VbPowerPack.BlendPanel
    Friend WithEvents BlendPanel4 As VbPowerPack.BlendPanel
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents barVolume As EConTech.Windows.MACUI.MACTrackBar
    Friend WithEvents lblVol As System.Windows.Forms.Label
    Friend WithEvents cmbMute As VbPowerPack.ImageButton
    Friend WithEvents ImgMute As NETXP.Components.ImageStore
    Friend WithEvents imgVol As NETXP.Components.ImageStore
    Friend WithEvents cmdStop As VbPowerPack.ImageButton
    Friend WithEvents colmNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CommandBar2 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdbarPlaylist As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents chbScreen2 As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdScreen2 As VbPowerPack.ImageButton
    Friend WithEvents chbFullScreen As NETXP.Controls.XPCheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdPLSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPlaylistMenu As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAddFromFolder As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents OpenFileTrailer As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdPLSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdClearPlaylist As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdPLSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cntxtMnuPlaylist As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuRemoveItem As System.Windows.Forms.MenuItem
    Friend WithEvents chbrepeatAll As NETXP.Controls.XPCheckBox
    Friend WithEvents chbWindowFrame As NETXP.Controls.XPCheckBox
    Friend WithEvents tmrPlaynext As System.Windows.Forms.Timer
    Friend WithEvents cmdBrowse As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents fbdTrailers As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chbStretchVideo As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdMoveDown As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdMoveUp As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdPLSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTrailerFinder))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.lblBusyMsg = New System.Windows.Forms.Label
        Me.pgbar1 = New System.Windows.Forms.ProgressBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdLoadRentals = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdAllWithTrailers = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdLoadAll = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.BlendPanel4 = New VbPowerPack.BlendPanel
        Me.lblVol = New System.Windows.Forms.Label
        Me.barVolume = New EConTech.Windows.MACUI.MACTrackBar
        Me.cmbMute = New VbPowerPack.ImageButton
        Me.chbrepeatAll = New NETXP.Controls.XPCheckBox
        Me.chbScreen2 = New NETXP.Controls.XPCheckBox
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer
        Me.BlendPanel3 = New VbPowerPack.BlendPanel
        Me.cmdPlay = New VbPowerPack.ImageButton
        Me.cmdPause = New VbPowerPack.ImageButton
        Me.cmdNext = New VbPowerPack.ImageButton
        Me.cmdBack = New VbPowerPack.ImageButton
        Me.cmdStop = New VbPowerPack.ImageButton
        Me.chbWindowFrame = New NETXP.Controls.XPCheckBox
        Me.chbFullScreen = New NETXP.Controls.XPCheckBox
        Me.chbStretchVideo = New NETXP.Controls.XPCheckBox
        Me.cmdScreen2 = New VbPowerPack.ImageButton
        Me.pnlPlaylist = New System.Windows.Forms.Panel
        Me.CommandBar2 = New NETXP.Controls.Bars.CommandBar
        Me.cmdbarPlaylist = New NETXP.Controls.Bars.CommandBarLabelItem
        Me.cmdPLSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPlaylistMenu = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdClearPlaylist = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdPLSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddFromFolder = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdBrowse = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdPLSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdMoveDown = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdMoveUp = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdPLSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.lstviewPlaylist = New System.Windows.Forms.ListView
        Me.colmNo = New System.Windows.Forms.ColumnHeader
        Me.colmPlTitle = New System.Windows.Forms.ColumnHeader
        Me.cntxtMnuPlaylist = New System.Windows.Forms.ContextMenu
        Me.mnuRemoveItem = New System.Windows.Forms.MenuItem
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlFindTrailer = New System.Windows.Forms.Panel
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbSearchType = New System.Windows.Forms.ComboBox
        Me.cmbSearchBy = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxSearchValue = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdFind = New VbPowerPack.ImageButton
        Me.lstviewTrailersFound = New System.Windows.Forms.ListView
        Me.colmTitle = New System.Windows.Forms.ColumnHeader
        Me.ImgMute = New NETXP.Components.ImageStore(Me.components)
        Me.imgVol = New NETXP.Components.ImageStore(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileTrailer = New System.Windows.Forms.OpenFileDialog
        Me.tmrPlaynext = New System.Windows.Forms.Timer(Me.components)
        Me.fbdTrailers = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.BlendPanel4.SuspendLayout()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel3.SuspendLayout()
        Me.pnlPlaylist.SuspendLayout()
        CType(Me.CommandBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFindTrailer.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.Controls.Add(Me.lblBusyMsg)
        Me.CommandBar1.Controls.Add(Me.pgbar1)
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdLoadRentals, Me.cmdSep2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(800, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'lblBusyMsg
        '
        Me.lblBusyMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBusyMsg.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBusyMsg.Location = New System.Drawing.Point(440, 8)
        Me.lblBusyMsg.Name = "lblBusyMsg"
        Me.lblBusyMsg.Size = New System.Drawing.Size(176, 24)
        Me.lblBusyMsg.TabIndex = 2
        Me.lblBusyMsg.Text = "Loading, Please Wait... "
        Me.lblBusyMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBusyMsg.Visible = False
        '
        'pgbar1
        '
        Me.pgbar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbar1.Location = New System.Drawing.Point(624, 8)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(168, 24)
        Me.pgbar1.TabIndex = 1
        Me.pgbar1.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdLoadRentals
        '
        Me.cmdLoadRentals.Image = CType(resources.GetObject("cmdLoadRentals.Image"), System.Drawing.Image)
        Me.cmdLoadRentals.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdAllWithTrailers, Me.cmdLoadAll})
        Me.cmdLoadRentals.PadHorizontal = 10
        Me.cmdLoadRentals.ShowText = True
        Me.cmdLoadRentals.Style = NETXP.Controls.Bars.ButtonItemStyle.SplitButtonDropDown
        Me.cmdLoadRentals.Text = "Load"
        '
        'cmdAllWithTrailers
        '
        Me.cmdAllWithTrailers.ShowText = True
        Me.cmdAllWithTrailers.Text = "All Rentals With Trailers"
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.Text = "All Rentals"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.BlendPanel4)
        Me.BlendPanel1.Controls.Add(Me.Player)
        Me.BlendPanel1.Controls.Add(Me.BlendPanel3)
        Me.BlendPanel1.Controls.Add(Me.pnlPlaylist)
        Me.BlendPanel1.Controls.Add(Me.pnlFindTrailer)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(800, 447)
        Me.BlendPanel1.TabIndex = 3
        '
        'BlendPanel4
        '
        Me.BlendPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.Black, System.Drawing.SystemColors.Window)
        Me.BlendPanel4.Controls.Add(Me.lblVol)
        Me.BlendPanel4.Controls.Add(Me.barVolume)
        Me.BlendPanel4.Controls.Add(Me.cmbMute)
        Me.BlendPanel4.Controls.Add(Me.chbrepeatAll)
        Me.BlendPanel4.Controls.Add(Me.chbScreen2)
        Me.BlendPanel4.Location = New System.Drawing.Point(0, 344)
        Me.BlendPanel4.Name = "BlendPanel4"
        Me.BlendPanel4.Size = New System.Drawing.Size(584, 32)
        Me.BlendPanel4.TabIndex = 11
        '
        'lblVol
        '
        Me.lblVol.BackColor = System.Drawing.Color.Transparent
        Me.lblVol.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVol.ForeColor = System.Drawing.Color.White
        Me.lblVol.Location = New System.Drawing.Point(16, 8)
        Me.lblVol.Name = "lblVol"
        Me.lblVol.Size = New System.Drawing.Size(56, 16)
        Me.lblVol.TabIndex = 1
        Me.lblVol.Text = "Volume"
        Me.lblVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'barVolume
        '
        Me.barVolume.AutoSize = True
        Me.barVolume.BackColor = System.Drawing.Color.Transparent
        Me.barVolume.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.barVolume.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.barVolume.IndentHeight = 6
        Me.barVolume.Location = New System.Drawing.Point(72, 0)
        Me.barVolume.Maximum = 100
        Me.barVolume.Minimum = 0
        Me.barVolume.Name = "barVolume"
        Me.barVolume.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.barVolume.Size = New System.Drawing.Size(168, 32)
        Me.barVolume.TabIndex = 0
        Me.barVolume.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.barVolume.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.barVolume.TickHeight = 2
        Me.barVolume.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.barVolume, "Volume control")
        Me.barVolume.TrackerColor = System.Drawing.Color.LightSkyBlue
        Me.barVolume.TrackerSize = New System.Drawing.Size(10, 20)
        Me.barVolume.TrackLineColor = System.Drawing.Color.MintCream
        Me.barVolume.TrackLineHeight = 10
        Me.barVolume.Value = 0
        '
        'cmbMute
        '
        Me.cmbMute.BackColor = System.Drawing.Color.Transparent
        Me.cmbMute.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMute.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmbMute.Location = New System.Drawing.Point(264, 0)
        Me.cmbMute.Name = "cmbMute"
        Me.cmbMute.NormalImage = CType(resources.GetObject("cmbMute.NormalImage"), System.Drawing.Image)
        Me.cmbMute.ShowFocusRect = False
        Me.cmbMute.Size = New System.Drawing.Size(32, 32)
        Me.cmbMute.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmbMute.TabIndex = 2
        Me.cmbMute.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chbrepeatAll
        '
        Me.chbrepeatAll.BackColor = System.Drawing.Color.Transparent
        Me.chbrepeatAll.Checked = True
        Me.chbrepeatAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbrepeatAll.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbrepeatAll.ForeColor = System.Drawing.Color.White
        Me.chbrepeatAll.Location = New System.Drawing.Point(304, 8)
        Me.chbrepeatAll.Name = "chbrepeatAll"
        Me.chbrepeatAll.Size = New System.Drawing.Size(80, 16)
        Me.chbrepeatAll.TabIndex = 3
        Me.chbrepeatAll.Text = "Repeat All"
        Me.ToolTip1.SetToolTip(Me.chbrepeatAll, "Show video preview on my Monitor 2")
        '
        'chbScreen2
        '
        Me.chbScreen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbScreen2.BackColor = System.Drawing.Color.Transparent
        Me.chbScreen2.Enabled = False
        Me.chbScreen2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbScreen2.ForeColor = System.Drawing.Color.Black
        Me.chbScreen2.Location = New System.Drawing.Point(384, 16)
        Me.chbScreen2.Name = "chbScreen2"
        Me.chbScreen2.Size = New System.Drawing.Size(80, 16)
        Me.chbScreen2.TabIndex = 3
        Me.chbScreen2.Text = "Monitor 2"
        Me.ToolTip1.SetToolTip(Me.chbScreen2, "Show video preview on my Monitor 2.")
        '
        'Player
        '
        Me.Player.ContainingControl = Me
        Me.Player.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(0, 136)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(584, 239)
        Me.Player.TabIndex = 10
        Me.Player.TabStop = False
        '
        'BlendPanel3
        '
        Me.BlendPanel3.AutoScroll = True
        Me.BlendPanel3.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.White, System.Drawing.Color.Black)
        Me.BlendPanel3.Controls.Add(Me.cmdPlay)
        Me.BlendPanel3.Controls.Add(Me.cmdPause)
        Me.BlendPanel3.Controls.Add(Me.cmdNext)
        Me.BlendPanel3.Controls.Add(Me.cmdBack)
        Me.BlendPanel3.Controls.Add(Me.cmdStop)
        Me.BlendPanel3.Controls.Add(Me.chbWindowFrame)
        Me.BlendPanel3.Controls.Add(Me.chbFullScreen)
        Me.BlendPanel3.Controls.Add(Me.chbStretchVideo)
        Me.BlendPanel3.Controls.Add(Me.cmdScreen2)
        Me.BlendPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BlendPanel3.Location = New System.Drawing.Point(0, 375)
        Me.BlendPanel3.Name = "BlendPanel3"
        Me.BlendPanel3.Size = New System.Drawing.Size(584, 72)
        Me.BlendPanel3.TabIndex = 9
        '
        'cmdPlay
        '
        Me.cmdPlay.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPlay.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdPlay.DisabledImage = CType(resources.GetObject("cmdPlay.DisabledImage"), System.Drawing.Image)
        Me.cmdPlay.HoverImage = CType(resources.GetObject("cmdPlay.HoverImage"), System.Drawing.Image)
        Me.cmdPlay.Location = New System.Drawing.Point(176, 0)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.NormalImage = CType(resources.GetObject("cmdPlay.NormalImage"), System.Drawing.Image)
        Me.cmdPlay.PressedImage = CType(resources.GetObject("cmdPlay.PressedImage"), System.Drawing.Image)
        Me.cmdPlay.ShowFocusRect = False
        Me.cmdPlay.Size = New System.Drawing.Size(80, 64)
        Me.cmdPlay.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdPlay.TabIndex = 0
        Me.cmdPlay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPlay, "Play")
        '
        'cmdPause
        '
        Me.cmdPause.BackColor = System.Drawing.Color.Transparent
        Me.cmdPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPause.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdPause.DisabledImage = CType(resources.GetObject("cmdPause.DisabledImage"), System.Drawing.Image)
        Me.cmdPause.HoverImage = CType(resources.GetObject("cmdPause.HoverImage"), System.Drawing.Image)
        Me.cmdPause.Location = New System.Drawing.Point(64, 8)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.NormalImage = CType(resources.GetObject("cmdPause.NormalImage"), System.Drawing.Image)
        Me.cmdPause.PressedImage = CType(resources.GetObject("cmdPause.PressedImage"), System.Drawing.Image)
        Me.cmdPause.ShowFocusRect = False
        Me.cmdPause.Size = New System.Drawing.Size(56, 48)
        Me.cmdPause.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdPause.TabIndex = 0
        Me.cmdPause.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPause, "Pause")
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.Transparent
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdNext.DisabledImage = CType(resources.GetObject("cmdNext.DisabledImage"), System.Drawing.Image)
        Me.cmdNext.HoverImage = CType(resources.GetObject("cmdNext.HoverImage"), System.Drawing.Image)
        Me.cmdNext.Location = New System.Drawing.Point(256, 8)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.NormalImage = CType(resources.GetObject("cmdNext.NormalImage"), System.Drawing.Image)
        Me.cmdNext.PressedImage = CType(resources.GetObject("cmdNext.PressedImage"), System.Drawing.Image)
        Me.cmdNext.ShowFocusRect = False
        Me.cmdNext.Size = New System.Drawing.Size(56, 48)
        Me.cmdNext.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdNext.TabIndex = 0
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdNext, "Next")
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.Color.Transparent
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBack.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdBack.DisabledImage = CType(resources.GetObject("cmdBack.DisabledImage"), System.Drawing.Image)
        Me.cmdBack.HoverImage = CType(resources.GetObject("cmdBack.HoverImage"), System.Drawing.Image)
        Me.cmdBack.Location = New System.Drawing.Point(8, 8)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.NormalImage = CType(resources.GetObject("cmdBack.NormalImage"), System.Drawing.Image)
        Me.cmdBack.PressedImage = CType(resources.GetObject("cmdBack.PressedImage"), System.Drawing.Image)
        Me.cmdBack.ShowFocusRect = False
        Me.cmdBack.Size = New System.Drawing.Size(56, 48)
        Me.cmdBack.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdBack.TabIndex = 0
        Me.cmdBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdBack, "Previous")
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.Color.Transparent
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStop.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdStop.DisabledImage = CType(resources.GetObject("cmdStop.DisabledImage"), System.Drawing.Image)
        Me.cmdStop.HoverImage = CType(resources.GetObject("cmdStop.HoverImage"), System.Drawing.Image)
        Me.cmdStop.Location = New System.Drawing.Point(120, 8)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.NormalImage = CType(resources.GetObject("cmdStop.NormalImage"), System.Drawing.Image)
        Me.cmdStop.PressedImage = CType(resources.GetObject("cmdStop.PressedImage"), System.Drawing.Image)
        Me.cmdStop.ShowFocusRect = False
        Me.cmdStop.Size = New System.Drawing.Size(56, 48)
        Me.cmdStop.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdStop.TabIndex = 0
        Me.cmdStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdStop, "Stop")
        '
        'chbWindowFrame
        '
        Me.chbWindowFrame.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbWindowFrame.BackColor = System.Drawing.Color.Transparent
        Me.chbWindowFrame.Enabled = False
        Me.chbWindowFrame.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbWindowFrame.ForeColor = System.Drawing.Color.Black
        Me.chbWindowFrame.Location = New System.Drawing.Point(384, 0)
        Me.chbWindowFrame.Name = "chbWindowFrame"
        Me.chbWindowFrame.Size = New System.Drawing.Size(112, 16)
        Me.chbWindowFrame.TabIndex = 3
        Me.chbWindowFrame.Text = "Window Frame"
        Me.ToolTip1.SetToolTip(Me.chbWindowFrame, "Show window frame on monitor 2.")
        '
        'chbFullScreen
        '
        Me.chbFullScreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbFullScreen.BackColor = System.Drawing.Color.Transparent
        Me.chbFullScreen.Enabled = False
        Me.chbFullScreen.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFullScreen.ForeColor = System.Drawing.Color.Black
        Me.chbFullScreen.Location = New System.Drawing.Point(384, 16)
        Me.chbFullScreen.Name = "chbFullScreen"
        Me.chbFullScreen.Size = New System.Drawing.Size(88, 16)
        Me.chbFullScreen.TabIndex = 3
        Me.chbFullScreen.Text = "Full Screen"
        Me.ToolTip1.SetToolTip(Me.chbFullScreen, "Maximize monitor 2.")
        '
        'chbStretchVideo
        '
        Me.chbStretchVideo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbStretchVideo.BackColor = System.Drawing.Color.Transparent
        Me.chbStretchVideo.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbStretchVideo.ForeColor = System.Drawing.Color.Black
        Me.chbStretchVideo.Location = New System.Drawing.Point(384, 32)
        Me.chbStretchVideo.Name = "chbStretchVideo"
        Me.chbStretchVideo.Size = New System.Drawing.Size(104, 16)
        Me.chbStretchVideo.TabIndex = 3
        Me.chbStretchVideo.Text = "Stretch to Fit"
        Me.ToolTip1.SetToolTip(Me.chbStretchVideo, "Stretch the video to size of the video window.")
        '
        'cmdScreen2
        '
        Me.cmdScreen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdScreen2.BackColor = System.Drawing.Color.Transparent
        Me.cmdScreen2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdScreen2.DisabledImage = CType(resources.GetObject("cmdScreen2.DisabledImage"), System.Drawing.Image)
        Me.cmdScreen2.Enabled = False
        Me.cmdScreen2.Location = New System.Drawing.Point(488, 0)
        Me.cmdScreen2.Name = "cmdScreen2"
        Me.cmdScreen2.NormalImage = CType(resources.GetObject("cmdScreen2.NormalImage"), System.Drawing.Image)
        Me.cmdScreen2.Size = New System.Drawing.Size(88, 72)
        Me.cmdScreen2.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdScreen2.TabIndex = 1
        Me.cmdScreen2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pnlPlaylist
        '
        Me.pnlPlaylist.Controls.Add(Me.CommandBar2)
        Me.pnlPlaylist.Controls.Add(Me.lstviewPlaylist)
        Me.pnlPlaylist.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPlaylist.Location = New System.Drawing.Point(584, 136)
        Me.pnlPlaylist.Name = "pnlPlaylist"
        Me.pnlPlaylist.Size = New System.Drawing.Size(216, 311)
        Me.pnlPlaylist.TabIndex = 6
        '
        'CommandBar2
        '
        Me.CommandBar2.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar2.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar2.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar2.ID = 17920
        Me.CommandBar2.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdbarPlaylist, Me.cmdPLSep1, Me.cmdPlaylistMenu, Me.cmdPLSep2, Me.cmdMoveDown, Me.cmdMoveUp, Me.cmdPLSep3})
        Me.CommandBar2.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar2.Margins.Bottom = 1
        Me.CommandBar2.Margins.Left = 1
        Me.CommandBar2.Margins.Right = 1
        Me.CommandBar2.Margins.Top = 1
        Me.CommandBar2.Name = "CommandBar2"
        Me.CommandBar2.Size = New System.Drawing.Size(216, 39)
        Me.CommandBar2.TabIndex = 2
        Me.CommandBar2.TabStop = False
        Me.CommandBar2.Text = "CommandBar2"
        '
        'cmdbarPlaylist
        '
        Me.cmdbarPlaylist.PadHorizontal = 7
        Me.cmdbarPlaylist.PadVertical = 0
        Me.cmdbarPlaylist.Text = "Playlist"
        '
        'cmdPlaylistMenu
        '
        Me.cmdPlaylistMenu.Image = CType(resources.GetObject("cmdPlaylistMenu.Image"), System.Drawing.Image)
        Me.cmdPlaylistMenu.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClearPlaylist, Me.cmdPLSep5, Me.cmdAddFromFolder, Me.cmdBrowse})
        Me.cmdPlaylistMenu.PadHorizontal = 5
        Me.cmdPlaylistMenu.Text = Nothing
        '
        'cmdClearPlaylist
        '
        Me.cmdClearPlaylist.ShowText = True
        Me.cmdClearPlaylist.Text = "Clear Playlist"
        '
        'cmdAddFromFolder
        '
        Me.cmdAddFromFolder.ShowText = True
        Me.cmdAddFromFolder.Text = "Load All Items from Trailer Folder"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.ShowText = True
        Me.cmdBrowse.Text = "Browse..."
        '
        'cmdMoveDown
        '
        Me.cmdMoveDown.Image = CType(resources.GetObject("cmdMoveDown.Image"), System.Drawing.Image)
        Me.cmdMoveDown.PadHorizontal = 5
        Me.cmdMoveDown.Text = "Move Down"
        '
        'cmdMoveUp
        '
        Me.cmdMoveUp.Image = CType(resources.GetObject("cmdMoveUp.Image"), System.Drawing.Image)
        Me.cmdMoveUp.PadHorizontal = 5
        Me.cmdMoveUp.Text = "Move Up"
        '
        'lstviewPlaylist
        '
        Me.lstviewPlaylist.AllowDrop = True
        Me.lstviewPlaylist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewPlaylist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmNo, Me.colmPlTitle})
        Me.lstviewPlaylist.ContextMenu = Me.cntxtMnuPlaylist
        Me.lstviewPlaylist.FullRowSelect = True
        Me.lstviewPlaylist.LargeImageList = Me.imgList_Icons
        Me.lstviewPlaylist.Location = New System.Drawing.Point(0, 40)
        Me.lstviewPlaylist.MultiSelect = False
        Me.lstviewPlaylist.Name = "lstviewPlaylist"
        Me.lstviewPlaylist.Size = New System.Drawing.Size(216, 272)
        Me.lstviewPlaylist.SmallImageList = Me.imgList_Icons
        Me.lstviewPlaylist.StateImageList = Me.imgList_Icons
        Me.lstviewPlaylist.TabIndex = 1
        Me.lstviewPlaylist.View = System.Windows.Forms.View.Details
        '
        'colmNo
        '
        Me.colmNo.Text = "No#"
        Me.colmNo.Width = 69
        '
        'colmPlTitle
        '
        Me.colmPlTitle.Text = "Titles"
        Me.colmPlTitle.Width = 139
        '
        'cntxtMnuPlaylist
        '
        Me.cntxtMnuPlaylist.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRemoveItem})
        '
        'mnuRemoveItem
        '
        Me.mnuRemoveItem.Index = 0
        Me.mnuRemoveItem.Text = "Remove Items"
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'pnlFindTrailer
        '
        Me.pnlFindTrailer.Controls.Add(Me.BlendPanel2)
        Me.pnlFindTrailer.Controls.Add(Me.lstviewTrailersFound)
        Me.pnlFindTrailer.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFindTrailer.Location = New System.Drawing.Point(0, 0)
        Me.pnlFindTrailer.Name = "pnlFindTrailer"
        Me.pnlFindTrailer.Size = New System.Drawing.Size(800, 136)
        Me.pnlFindTrailer.TabIndex = 4
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel2.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(264, 144)
        Me.BlendPanel2.TabIndex = 2
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.cmbSearchType)
        Me.XpGroupBox1.Controls.Add(Me.cmbSearchBy)
        Me.XpGroupBox1.Controls.Add(Me.Label2)
        Me.XpGroupBox1.Controls.Add(Me.tbxSearchValue)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.cmdFind)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(248, 120)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Search For Trailer"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Search Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSearchType
        '
        Me.cmbSearchType.DisplayMember = "Contains"
        Me.cmbSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSearchType.Items.AddRange(New Object() {"Contains", "Equals", "Begins With", "Ends With"})
        Me.cmbSearchType.Location = New System.Drawing.Point(96, 88)
        Me.cmbSearchType.Name = "cmbSearchType"
        Me.cmbSearchType.Size = New System.Drawing.Size(112, 24)
        Me.cmbSearchType.TabIndex = 13
        Me.cmbSearchType.TabStop = False
        '
        'cmbSearchBy
        '
        Me.cmbSearchBy.DisplayMember = "First Name"
        Me.cmbSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchBy.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSearchBy.Items.AddRange(New Object() {"Title", "Category", "Director", "Genre", "Release Year", "Rental Number", "Runtime"})
        Me.cmbSearchBy.Location = New System.Drawing.Point(96, 56)
        Me.cmbSearchBy.Name = "cmbSearchBy"
        Me.cmbSearchBy.Size = New System.Drawing.Size(112, 24)
        Me.cmbSearchBy.TabIndex = 11
        Me.cmbSearchBy.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Search By:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSearchValue
        '
        Me.tbxSearchValue.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSearchValue.Location = New System.Drawing.Point(96, 24)
        Me.tbxSearchValue.Name = "tbxSearchValue"
        Me.tbxSearchValue.Size = New System.Drawing.Size(112, 20)
        Me.tbxSearchValue.TabIndex = 9
        Me.tbxSearchValue.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Search For:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdFind
        '
        Me.cmdFind.BackColor = System.Drawing.Color.Transparent
        Me.cmdFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFind.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFind.HoverImage = CType(resources.GetObject("cmdFind.HoverImage"), System.Drawing.Image)
        Me.cmdFind.Location = New System.Drawing.Point(216, 24)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.NormalImage = CType(resources.GetObject("cmdFind.NormalImage"), System.Drawing.Image)
        Me.cmdFind.Size = New System.Drawing.Size(24, 24)
        Me.cmdFind.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdFind.TabIndex = 0
        Me.cmdFind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lstviewTrailersFound
        '
        Me.lstviewTrailersFound.AllowDrop = True
        Me.lstviewTrailersFound.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewTrailersFound.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmTitle})
        Me.lstviewTrailersFound.LargeImageList = Me.imgList_Icons
        Me.lstviewTrailersFound.Location = New System.Drawing.Point(264, 0)
        Me.lstviewTrailersFound.Name = "lstviewTrailersFound"
        Me.lstviewTrailersFound.Size = New System.Drawing.Size(536, 136)
        Me.lstviewTrailersFound.SmallImageList = Me.imgList_Icons
        Me.lstviewTrailersFound.StateImageList = Me.imgList_Icons
        Me.lstviewTrailersFound.TabIndex = 1
        Me.lstviewTrailersFound.View = System.Windows.Forms.View.List
        '
        'colmTitle
        '
        Me.colmTitle.Text = "Title"
        Me.colmTitle.Width = 260
        '
        'ImgMute
        '
        Me.ImgMute.Image = CType(resources.GetObject("ImgMute.Image"), System.Drawing.Image)
        '
        'imgVol
        '
        Me.imgVol.Image = CType(resources.GetObject("imgVol.Image"), System.Drawing.Image)
        '
        'OpenFileTrailer
        '
        Me.OpenFileTrailer.Filter = "(*.MPG;*.MPEG;*.AVI)|*.MPG;*.MPEG;*.AVI"
        Me.OpenFileTrailer.InitialDirectory = "C:\"
        Me.OpenFileTrailer.Multiselect = True
        Me.OpenFileTrailer.Title = "Add Trailers"
        '
        'tmrPlaynext
        '
        Me.tmrPlaynext.Interval = 1000
        '
        'fbdTrailers
        '
        Me.fbdTrailers.ShowNewFolderButton = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmTrailerFinder
        '
        Me.AcceptButton = Me.cmdFind
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 486)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_Play_Trailers.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTrailerFinder"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find & Play Trailers"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.BlendPanel4.ResumeLayout(False)
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel3.ResumeLayout(False)
        Me.pnlPlaylist.ResumeLayout(False)
        CType(Me.CommandBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFindTrailer.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
