<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationError_Viewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents tbxErrorLog As System.Windows.Forms.TextBox
    Friend WithEvents imglist_Icons As System.Windows.Forms.ImageList
    Protected Friend WithEvents grpErrorDetail As NETXP.Controls.XPGroupBox
    Friend WithEvents lstViewErrors As System.Windows.Forms.ListView
    Friend WithEvents colmErrorName As System.Windows.Forms.ColumnHeader
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmApplicationError_Viewer))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.lstViewErrors = New System.Windows.Forms.ListView
        Me.colmErrorName = New System.Windows.Forms.ColumnHeader
        Me.imglist_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.grpErrorDetail = New NETXP.Controls.XPGroupBox
        Me.tbxErrorLog = New System.Windows.Forms.TextBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpErrorDetail.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(744, 37)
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
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lstViewErrors)
        Me.BlendPanel1.Controls.Add(Me.grpErrorDetail)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 37)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(744, 425)
        Me.BlendPanel1.TabIndex = 3
        '
        'lstViewErrors
        '
        Me.lstViewErrors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstViewErrors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmErrorName})
        Me.lstViewErrors.LargeImageList = Me.imglist_Icons
        Me.lstViewErrors.Location = New System.Drawing.Point(0, -5)
        Me.lstViewErrors.Name = "lstViewErrors"
        Me.lstViewErrors.Size = New System.Drawing.Size(176, 429)
        Me.lstViewErrors.SmallImageList = Me.imglist_Icons
        Me.lstViewErrors.StateImageList = Me.imglist_Icons
        Me.lstViewErrors.TabIndex = 2
        '
        'colmErrorName
        '
        Me.colmErrorName.Text = "Error"
        '
        'imglist_Icons
        '
        Me.imglist_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglist_Icons.ImageSize = New System.Drawing.Size(30, 30)
        Me.imglist_Icons.ImageStream = CType(resources.GetObject("imglist_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'grpErrorDetail
        '
        Me.grpErrorDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpErrorDetail.BackColor = System.Drawing.SystemColors.Control
        Me.grpErrorDetail.Controls.Add(Me.tbxErrorLog)
        Me.grpErrorDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpErrorDetail.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpErrorDetail.Location = New System.Drawing.Point(184, 8)
        Me.grpErrorDetail.Name = "grpErrorDetail"
        Me.grpErrorDetail.Size = New System.Drawing.Size(552, 416)
        Me.grpErrorDetail.TabIndex = 0
        Me.grpErrorDetail.TabStop = False
        Me.grpErrorDetail.Text = "Detail"
        '
        'tbxErrorLog
        '
        Me.tbxErrorLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxErrorLog.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxErrorLog.Location = New System.Drawing.Point(3, 19)
        Me.tbxErrorLog.Multiline = True
        Me.tbxErrorLog.Name = "tbxErrorLog"
        Me.tbxErrorLog.ReadOnly = True
        Me.tbxErrorLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbxErrorLog.Size = New System.Drawing.Size(546, 394)
        Me.tbxErrorLog.TabIndex = 0
        Me.tbxErrorLog.TabStop = False
        Me.tbxErrorLog.Text = ""
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmApplicationError_Viewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 462)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_VJError_Viewer.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmApplicationError_Viewer"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Application Error Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpErrorDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
