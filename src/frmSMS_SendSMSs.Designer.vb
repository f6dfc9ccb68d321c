<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMS_SendSMSs
    Inherits System.Windows.Forms.Form


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdSend As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lstView_SMSMsgboard As System.Windows.Forms.ListView
    Friend WithEvents colmNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCellNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmMsg As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents pgbarSending As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdStop As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAbort As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarLabelItem1 As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents CommandBarLabelItem2 As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents lblStatus As NETXP.Controls.Bars.CommandBarLabelItem
    Protected Friend WithEvents cmdBarStatus As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdShowHideDetails As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgShowDetail As NETXP.Components.ImageStore
    Friend WithEvents ImgHideDetail As NETXP.Components.ImageStore
    Friend WithEvents colmRecipient As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSMS_SendSMSs))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSend = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdStop = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdShowHideDetails = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.cmdBarStatus = New NETXP.Controls.Bars.CommandBar()
        Me.pgbarSending = New System.Windows.Forms.ProgressBar()
        Me.lblStatus = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.lstView_SMSMsgboard = New System.Windows.Forms.ListView()
        Me.colmNo = New System.Windows.Forms.ColumnHeader()
        Me.colmRecipient = New System.Windows.Forms.ColumnHeader()
        Me.colmCellNumber = New System.Windows.Forms.ColumnHeader()
        Me.colmMsg = New System.Windows.Forms.ColumnHeader()
        Me.ImgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdAbort = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarLabelItem1 = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.CommandBarLabelItem2 = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.ImgShowDetail = New NETXP.Components.ImageStore(Me.components)
        Me.ImgHideDetail = New NETXP.Components.ImageStore(Me.components)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        CType(Me.cmdBarStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmdBarStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSend, Me.cmdSep2, Me.cmdStop, Me.cmdSep3, Me.cmdShowHideDetails})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(410, 39)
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
        'cmdSend
        '
        Me.cmdSend.Image = CType(resources.GetObject("cmdSend.Image"), System.Drawing.Image)
        Me.cmdSend.PadHorizontal = 10
        Me.cmdSend.ShowText = True
        Me.cmdSend.Text = "Send"
        '
        'cmdStop
        '
        Me.cmdStop.Enabled = False
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.PadHorizontal = 10
        Me.cmdStop.ShowText = True
        Me.cmdStop.Text = "Stop"
        '
        'cmdShowHideDetails
        '
        Me.cmdShowHideDetails.Image = CType(resources.GetObject("cmdShowHideDetails.Image"), System.Drawing.Image)
        Me.cmdShowHideDetails.PadHorizontal = 10
        Me.cmdShowHideDetails.ShowText = True
        Me.cmdShowHideDetails.Text = "Show Details"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdBarStatus)
        Me.BlendPanel1.Controls.Add(Me.lstView_SMSMsgboard)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(410, 89)
        Me.BlendPanel1.TabIndex = 3
        '
        'cmdBarStatus
        '
        Me.cmdBarStatus.BackColor = System.Drawing.Color.Transparent
        Me.cmdBarStatus.Controls.Add(Me.pgbarSending)
        Me.cmdBarStatus.CustomizeText = "&Customize Toolbar..."
        Me.cmdBarStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdBarStatus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBarStatus.ID = 26018
        Me.cmdBarStatus.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.lblStatus})
        Me.cmdBarStatus.Location = New System.Drawing.Point(0, -3)
        Me.cmdBarStatus.Margins.Bottom = 1
        Me.cmdBarStatus.Margins.Left = 1
        Me.cmdBarStatus.Margins.Right = 1
        Me.cmdBarStatus.Margins.Top = 1
        Me.cmdBarStatus.Name = "cmdBarStatus"
        Me.cmdBarStatus.Size = New System.Drawing.Size(410, 92)
        Me.cmdBarStatus.TabIndex = 3
        Me.cmdBarStatus.TabStop = False
        Me.cmdBarStatus.Text = ""
        '
        'pgbarSending
        '
        Me.pgbarSending.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbarSending.Location = New System.Drawing.Point(152, 32)
        Me.pgbarSending.Name = "pgbarSending"
        Me.pgbarSending.Size = New System.Drawing.Size(248, 24)
        Me.pgbarSending.TabIndex = 0
        Me.pgbarSending.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.PadHorizontal = 30
        Me.lblStatus.PadVertical = 70
        Me.lblStatus.Text = "Ready..."
        '
        'lstView_SMSMsgboard
        '
        Me.lstView_SMSMsgboard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstView_SMSMsgboard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmNo, Me.colmRecipient, Me.colmCellNumber, Me.colmMsg})
        Me.lstView_SMSMsgboard.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstView_SMSMsgboard.FullRowSelect = True
        Me.lstView_SMSMsgboard.GridLines = True
        Me.lstView_SMSMsgboard.Location = New System.Drawing.Point(0, 0)
        Me.lstView_SMSMsgboard.Name = "lstView_SMSMsgboard"
        Me.lstView_SMSMsgboard.Size = New System.Drawing.Size(410, 50)
        Me.lstView_SMSMsgboard.SmallImageList = Me.ImgList_Icons
        Me.lstView_SMSMsgboard.StateImageList = Me.ImgList_Icons
        Me.lstView_SMSMsgboard.TabIndex = 1
        Me.lstView_SMSMsgboard.View = System.Windows.Forms.View.Details
        '
        'colmNo
        '
        Me.colmNo.Text = "No#"
        Me.colmNo.Width = 68
        '
        'colmRecipient
        '
        Me.colmRecipient.Text = "Recipient"
        Me.colmRecipient.Width = 123
        '
        'colmCellNumber
        '
        Me.colmCellNumber.Text = "Cell Number"
        Me.colmCellNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCellNumber.Width = 122
        '
        'colmMsg
        '
        Me.colmMsg.Text = "Message"
        Me.colmMsg.Width = 457
        '
        'ImgList_Icons
        '
        Me.ImgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList_Icons.ImageStream = CType(resources.GetObject("ImgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdAbort
        '
        Me.cmdAbort.PadHorizontal = 20
        Me.cmdAbort.Text = "Abort"
        Me.cmdAbort.Visible = False
        '
        'CommandBarLabelItem1
        '
        Me.CommandBarLabelItem1.Text = Nothing
        '
        'CommandBarLabelItem2
        '
        Me.CommandBarLabelItem2.Text = Nothing
        '
        'ImgShowDetail
        '
        Me.ImgShowDetail.Image = CType(resources.GetObject("ImgShowDetail.Image"), System.Drawing.Image)
        '
        'ImgHideDetail
        '
        Me.ImgHideDetail.Image = CType(resources.GetObject("ImgHideDetail.Image"), System.Drawing.Image)
        '
        'frmSMS_SendSMSs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(410, 128)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSMS_SendSMSs"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky SMS Sender"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.cmdBarStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmdBarStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
