Partial Class frmContractPlans_New
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lstviewContractPlans As System.Windows.Forms.ListView
    Friend WithEvents grpPlanDesc As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxPlanName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents colmPlanId As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalCat As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentalPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdRentalCat As System.Windows.Forms.ComboBox
    Friend WithEvents tbxDesc As System.Windows.Forms.TextBox
    Friend WithEvents cmdSaveAndClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents grpPlanItems As NETXP.Controls.XPGroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdNew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents tbxPrice As System.Windows.Forms.TextBox
    Friend WithEvents cmdAdd As VbPowerPack.ImageButton
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmContractPlans_New))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpPlanDesc = New NETXP.Controls.XPGroupBox
        Me.tbxPlanName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxDesc = New System.Windows.Forms.TextBox
        Me.grpPlanItems = New NETXP.Controls.XPGroupBox
        Me.cmdAdd = New VbPowerPack.ImageButton
        Me.cmdRentalCat = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxPrice = New System.Windows.Forms.TextBox
        Me.lstviewContractPlans = New System.Windows.Forms.ListView
        Me.colmPlanId = New System.Windows.Forms.ColumnHeader
        Me.colmRentalCat = New System.Windows.Forms.ColumnHeader
        Me.colmRentalPrice = New System.Windows.Forms.ColumnHeader
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSaveAndClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdNew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        Me.grpPlanDesc.SuspendLayout()
        Me.grpPlanItems.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(Global.VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpPlanDesc)
        Me.BlendPanel1.Controls.Add(Me.grpPlanItems)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(490, 197)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpPlanDesc
        '
        Me.grpPlanDesc.BackColor = System.Drawing.SystemColors.Control
        Me.grpPlanDesc.Controls.Add(Me.tbxPlanName)
        Me.grpPlanDesc.Controls.Add(Me.Label1)
        Me.grpPlanDesc.Controls.Add(Me.Label2)
        Me.grpPlanDesc.Controls.Add(Me.tbxDesc)
        Me.grpPlanDesc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPlanDesc.Location = New System.Drawing.Point(8, 8)
        Me.grpPlanDesc.Name = "grpPlanDesc"
        Me.grpPlanDesc.Size = New System.Drawing.Size(464, 104)
        Me.grpPlanDesc.TabIndex = 0
        Me.grpPlanDesc.TabStop = False
        Me.grpPlanDesc.Text = "Plan Description"
        '
        'tbxPlanName
        '
        Me.tbxPlanName.Location = New System.Drawing.Point(96, 24)
        Me.tbxPlanName.Name = "tbxPlanName"
        Me.tbxPlanName.Size = New System.Drawing.Size(152, 20)
        Me.tbxPlanName.TabIndex = 1
        Me.tbxPlanName.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxPlanName, "Enter a name for this contract plan")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Plan Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Description"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxDesc
        '
        Me.tbxDesc.Location = New System.Drawing.Point(96, 56)
        Me.tbxDesc.Multiline = True
        Me.tbxDesc.Name = "tbxDesc"
        Me.tbxDesc.Size = New System.Drawing.Size(304, 40)
        Me.tbxDesc.TabIndex = 1
        Me.tbxDesc.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbxDesc, "Enter a description of this contract plan")
        '
        'grpPlanItems
        '
        Me.grpPlanItems.BackColor = System.Drawing.SystemColors.Control
        Me.grpPlanItems.Controls.Add(Me.cmdAdd)
        Me.grpPlanItems.Controls.Add(Me.cmdRentalCat)
        Me.grpPlanItems.Controls.Add(Me.Label3)
        Me.grpPlanItems.Controls.Add(Me.Label4)
        Me.grpPlanItems.Controls.Add(Me.tbxPrice)
        Me.grpPlanItems.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPlanItems.Location = New System.Drawing.Point(8, 120)
        Me.grpPlanItems.Name = "grpPlanItems"
        Me.grpPlanItems.Size = New System.Drawing.Size(464, 64)
        Me.grpPlanItems.TabIndex = 0
        Me.grpPlanItems.TabStop = False
        Me.grpPlanItems.Text = "Plan Items"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAdd.Location = New System.Drawing.Point(392, 16)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.NormalImage = CType(resources.GetObject("cmdAdd.NormalImage"), System.Drawing.Image)
        Me.cmdAdd.PressedImage = CType(resources.GetObject("cmdAdd.PressedImage"), System.Drawing.Image)
        Me.cmdAdd.Size = New System.Drawing.Size(48, 40)
        Me.cmdAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdAdd.TabIndex = 3
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdAdd, "Add rental category to contract plan")
        '
        'cmdRentalCat
        '
        Me.cmdRentalCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdRentalCat.Location = New System.Drawing.Point(112, 24)
        Me.cmdRentalCat.Name = "cmdRentalCat"
        Me.cmdRentalCat.Size = New System.Drawing.Size(136, 24)
        Me.cmdRentalCat.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Rental Category"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(264, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Price"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxPrice
        '
        Me.tbxPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPrice.Location = New System.Drawing.Point(304, 24)
        Me.tbxPrice.Name = "tbxPrice"
        Me.tbxPrice.Size = New System.Drawing.Size(80, 23)
        Me.tbxPrice.TabIndex = 1
        Me.tbxPrice.Text = ""
        Me.tbxPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbxPrice, "Price the customer will pay")
        '
        'lstviewContractPlans
        '
        Me.lstviewContractPlans.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstviewContractPlans.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmPlanId, Me.colmRentalCat, Me.colmRentalPrice})
        Me.lstviewContractPlans.FullRowSelect = True
        Me.lstviewContractPlans.GridLines = True
        Me.lstviewContractPlans.Location = New System.Drawing.Point(0, 232)
        Me.lstviewContractPlans.Name = "lstviewContractPlans"
        Me.lstviewContractPlans.Size = New System.Drawing.Size(488, 168)
        Me.lstviewContractPlans.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.lstviewContractPlans, "Rental categories on this contract plan")
        Me.lstviewContractPlans.View = System.Windows.Forms.View.Details
        '
        'colmPlanId
        '
        Me.colmPlanId.Text = ""
        Me.colmPlanId.Width = 50
        '
        'colmRentalCat
        '
        Me.colmRentalCat.Text = "Rental Category"
        Me.colmRentalCat.Width = 217
        '
        'colmRentalPrice
        '
        Me.colmRentalPrice.Text = "Price"
        Me.colmRentalPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentalPrice.Width = 85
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
        'cmdSaveAndClose
        '
        Me.cmdSaveAndClose.Image = CType(resources.GetObject("cmdSaveAndClose.Image"), System.Drawing.Image)
        Me.cmdSaveAndClose.PadHorizontal = 10
        Me.cmdSaveAndClose.ShowText = True
        Me.cmdSaveAndClose.Text = "Save And Close"
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSave, Me.cmdSep2, Me.cmdSaveAndClose, Me.cmdSep3, Me.cmdNew})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(490, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdNew
        '
        Me.cmdNew.Enabled = False
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.PadHorizontal = 10
        Me.cmdNew.ShowText = True
        Me.cmdNew.Text = "New"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmContractPlans_New
        '
        Me.AcceptButton = Me.cmdAdd
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(490, 400)
        Me.Controls.Add(Me.lstviewContractPlans)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_New_Contract_Plan.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContractPlans_New"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Contract Plan"
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpPlanDesc.ResumeLayout(False)
        Me.grpPlanItems.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
