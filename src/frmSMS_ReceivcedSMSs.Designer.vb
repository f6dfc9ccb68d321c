<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMS_ReceivcedSMSs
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
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdRefresh As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lstView_SMSList As System.Windows.Forms.ListView
    Friend WithEvents colmCellNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReadStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents colmDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdViewMessage As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdDeleteSMS As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CntxtMnu_SMSGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents picAnimation As System.Windows.Forms.PictureBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSMS_ReceivcedSMSs))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRefresh = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdViewMessage = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdDeleteSMS = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.lstView_SMSList = New System.Windows.Forms.ListView
        Me.colmCellNo = New System.Windows.Forms.ColumnHeader
        Me.colmReadStatus = New System.Windows.Forms.ColumnHeader
        Me.colmDate = New System.Windows.Forms.ColumnHeader
        Me.CntxtMnu_SMSGrid = New System.Windows.Forms.ContextMenu
        Me.ImgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlStatus = New System.Windows.Forms.Panel
        Me.picAnimation = New System.Windows.Forms.PictureBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdRefresh, Me.cmdSep2, Me.cmdViewMessage, Me.cmdSep3, Me.cmdDeleteSMS})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(400, 39)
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
        'cmdRefresh
        '
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.ShowText = True
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmdViewMessage
        '
        Me.cmdViewMessage.Image = CType(resources.GetObject("cmdViewMessage.Image"), System.Drawing.Image)
        Me.cmdViewMessage.PadHorizontal = 10
        Me.cmdViewMessage.ShowText = True
        Me.cmdViewMessage.Text = "View SMS"
        '
        'cmdDeleteSMS
        '
        Me.cmdDeleteSMS.Image = CType(resources.GetObject("cmdDeleteSMS.Image"), System.Drawing.Image)
        Me.cmdDeleteSMS.ShowText = True
        Me.cmdDeleteSMS.Text = "Delete SMS"
        '
        'lstView_SMSList
        '
        Me.lstView_SMSList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstView_SMSList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCellNo, Me.colmReadStatus, Me.colmDate})
        Me.lstView_SMSList.ContextMenu = Me.CntxtMnu_SMSGrid
        Me.lstView_SMSList.FullRowSelect = True
        Me.lstView_SMSList.Location = New System.Drawing.Point(0, 40)
        Me.lstView_SMSList.Name = "lstView_SMSList"
        Me.lstView_SMSList.Size = New System.Drawing.Size(398, 294)
        Me.lstView_SMSList.SmallImageList = Me.ImgList_Icons
        Me.lstView_SMSList.TabIndex = 0
        Me.lstView_SMSList.View = System.Windows.Forms.View.Details
        '
        'colmCellNo
        '
        Me.colmCellNo.Text = "Cell Number"
        Me.colmCellNo.Width = 152
        '
        'colmReadStatus
        '
        Me.colmReadStatus.Text = "Status"
        Me.colmReadStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmReadStatus.Width = 90
        '
        'colmDate
        '
        Me.colmDate.Text = "Date"
        Me.colmDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDate.Width = 134
        '
        'ImgList_Icons
        '
        Me.ImgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList_Icons.ImageStream = CType(resources.GetObject("ImgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'pnlStatus
        '
        Me.pnlStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlStatus.BackColor = System.Drawing.Color.White
        Me.pnlStatus.Controls.Add(Me.picAnimation)
        Me.pnlStatus.Controls.Add(Me.lblStatus)
        Me.pnlStatus.Location = New System.Drawing.Point(0, 40)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(400, 296)
        Me.pnlStatus.TabIndex = 3
        Me.pnlStatus.Visible = False
        '
        'picAnimation
        '
        Me.picAnimation.Image = CType(resources.GetObject("picAnimation.Image"), System.Drawing.Image)
        Me.picAnimation.Location = New System.Drawing.Point(96, 120)
        Me.picAnimation.Name = "picAnimation"
        Me.picAnimation.Size = New System.Drawing.Size(32, 32)
        Me.picAnimation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAnimation.TabIndex = 1
        Me.picAnimation.TabStop = False
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Location = New System.Drawing.Point(0, 32)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(392, 200)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.Text = "Loading, Please Wait..."
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmSMS_ReceivcedSMSs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 334)
        Me.Controls.Add(Me.pnlStatus)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.lstView_SMSList)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_SMS_Receiving_SMSs.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSMS_ReceivcedSMSs"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Incoming SMSs"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
