Partial Class frmSMS_AddRemoveTemplates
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents grpEditTemplate As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxMessage As System.Windows.Forms.TextBox
    Friend WithEvents lstViewSMSTemplates As System.Windows.Forms.ListView
    Friend WithEvents colmMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents cmdAdd As VbPowerPack.ImageButton
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdRemove As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSMS_AddRemoveTemplates))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRemove = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.lstViewSMSTemplates = New System.Windows.Forms.ListView
        Me.colmName = New System.Windows.Forms.ColumnHeader
        Me.colmMessage = New System.Windows.Forms.ColumnHeader
        Me.ImgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.grpEditTemplate = New NETXP.Controls.XPGroupBox
        Me.cmdAdd = New VbPowerPack.ImageButton
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxMessage = New System.Windows.Forms.TextBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpEditTemplate.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.cmdSep2, Me.cmdRemove})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(626, 39)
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
        'cmdRemove
        '
        Me.cmdRemove.Image = CType(resources.GetObject("cmdRemove.Image"), System.Drawing.Image)
        Me.cmdRemove.ShowText = True
        Me.cmdRemove.Text = "Remove"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lstViewSMSTemplates)
        Me.BlendPanel1.Controls.Add(Me.grpEditTemplate)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(626, 273)
        Me.BlendPanel1.TabIndex = 3
        '
        'lstViewSMSTemplates
        '
        Me.lstViewSMSTemplates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstViewSMSTemplates.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmName, Me.colmMessage})
        Me.lstViewSMSTemplates.FullRowSelect = True
        Me.lstViewSMSTemplates.GridLines = True
        Me.lstViewSMSTemplates.Location = New System.Drawing.Point(0, 128)
        Me.lstViewSMSTemplates.Name = "lstViewSMSTemplates"
        Me.lstViewSMSTemplates.Size = New System.Drawing.Size(624, 142)
        Me.lstViewSMSTemplates.SmallImageList = Me.ImgList_Icons
        Me.lstViewSMSTemplates.TabIndex = 1
        Me.lstViewSMSTemplates.View = System.Windows.Forms.View.Details
        '
        'colmName
        '
        Me.colmName.Text = "Template Name"
        Me.colmName.Width = 172
        '
        'colmMessage
        '
        Me.colmMessage.Text = "Message"
        Me.colmMessage.Width = 443
        '
        'ImgList_Icons
        '
        Me.ImgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList_Icons.ImageStream = CType(resources.GetObject("ImgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'grpEditTemplate
        '
        Me.grpEditTemplate.BackColor = System.Drawing.SystemColors.Control
        Me.grpEditTemplate.Controls.Add(Me.cmdAdd)
        Me.grpEditTemplate.Controls.Add(Me.tbxName)
        Me.grpEditTemplate.Controls.Add(Me.Label1)
        Me.grpEditTemplate.Controls.Add(Me.Label2)
        Me.grpEditTemplate.Controls.Add(Me.tbxMessage)
        Me.grpEditTemplate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEditTemplate.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEditTemplate.Location = New System.Drawing.Point(8, 8)
        Me.grpEditTemplate.Name = "grpEditTemplate"
        Me.grpEditTemplate.Size = New System.Drawing.Size(608, 112)
        Me.grpEditTemplate.TabIndex = 0
        Me.grpEditTemplate.TabStop = False
        Me.grpEditTemplate.Text = "Add/Edit Template"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAdd.HoverImage = CType(resources.GetObject("cmdAdd.HoverImage"), System.Drawing.Image)
        Me.cmdAdd.Location = New System.Drawing.Point(536, 48)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.NormalImage = CType(resources.GetObject("cmdAdd.NormalImage"), System.Drawing.Image)
        Me.cmdAdd.PressedImage = CType(resources.GetObject("cmdAdd.PressedImage"), System.Drawing.Image)
        Me.cmdAdd.Size = New System.Drawing.Size(64, 56)
        Me.cmdAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tbxName
        '
        Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxName.Location = New System.Drawing.Point(104, 32)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(232, 20)
        Me.tbxName.TabIndex = 1
        Me.tbxName.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Template Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Message"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxMessage
        '
        Me.tbxMessage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxMessage.Location = New System.Drawing.Point(104, 64)
        Me.tbxMessage.MaxLength = 160
        Me.tbxMessage.Multiline = True
        Me.tbxMessage.Name = "tbxMessage"
        Me.tbxMessage.Size = New System.Drawing.Size(424, 40)
        Me.tbxMessage.TabIndex = 1
        Me.tbxMessage.Text = ""
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmSMS_AddRemoveTemplates
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(626, 312)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_SMS_Templates.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSMS_AddRemoveTemplates"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Remove SMS Templates"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpEditTemplate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
