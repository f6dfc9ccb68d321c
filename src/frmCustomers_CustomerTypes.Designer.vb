<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomers_CustomerTypes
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
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As VbPowerPack.ImageButton
    Friend WithEvents cmdAdd As VbPowerPack.ImageButton
    Friend WithEvents colmCustTypes As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbxCustType As System.Windows.Forms.TextBox
    Friend WithEvents lstviewCustTypes As System.Windows.Forms.ListView
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomers_CustomerTypes))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdDelete = New VbPowerPack.ImageButton
        Me.lstviewCustTypes = New System.Windows.Forms.ListView
        Me.colmCustTypes = New System.Windows.Forms.ColumnHeader
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.cmdAdd = New VbPowerPack.ImageButton
        Me.tbxCustType = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(298, 39)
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
        Me.BlendPanel1.Controls.Add(Me.cmdDelete)
        Me.BlendPanel1.Controls.Add(Me.lstviewCustTypes)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(298, 217)
        Me.BlendPanel1.TabIndex = 3
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.Transparent
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdDelete.Location = New System.Drawing.Point(240, 72)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.NormalImage = CType(resources.GetObject("cmdDelete.NormalImage"), System.Drawing.Image)
        Me.cmdDelete.Size = New System.Drawing.Size(48, 56)
        Me.cmdDelete.SizeMode = VbPowerPack.ImageButtonSizeMode.ZoomImage
        Me.cmdDelete.TabIndex = 5
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lstviewCustTypes
        '
        Me.lstviewCustTypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCustTypes})
        Me.lstviewCustTypes.FullRowSelect = True
        Me.lstviewCustTypes.GridLines = True
        Me.lstviewCustTypes.Location = New System.Drawing.Point(8, 72)
        Me.lstviewCustTypes.MultiSelect = False
        Me.lstviewCustTypes.Name = "lstviewCustTypes"
        Me.lstviewCustTypes.Size = New System.Drawing.Size(232, 136)
        Me.lstviewCustTypes.TabIndex = 4
        Me.lstviewCustTypes.View = System.Windows.Forms.View.Details
        '
        'colmCustTypes
        '
        Me.colmCustTypes.Text = "Customer Types"
        Me.colmCustTypes.Width = 216
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.cmdAdd)
        Me.XpGroupBox1.Controls.Add(Me.tbxCustType)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(272, 56)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Add Customer Type"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAdd.DisabledImage = CType(resources.GetObject("cmdAdd.DisabledImage"), System.Drawing.Image)
        Me.cmdAdd.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.Black
        Me.cmdAdd.HoverImage = CType(resources.GetObject("cmdAdd.HoverImage"), System.Drawing.Image)
        Me.cmdAdd.Location = New System.Drawing.Point(208, 24)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.NormalImage = CType(resources.GetObject("cmdAdd.NormalImage"), System.Drawing.Image)
        Me.cmdAdd.PressedImage = CType(resources.GetObject("cmdAdd.PressedImage"), System.Drawing.Image)
        Me.cmdAdd.Size = New System.Drawing.Size(56, 24)
        Me.cmdAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.ZoomImage
        Me.cmdAdd.TabIndex = 9
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxCustType
        '
        Me.tbxCustType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCustType.Location = New System.Drawing.Point(88, 24)
        Me.tbxCustType.Name = "tbxCustType"
        Me.tbxCustType.Size = New System.Drawing.Size(112, 20)
        Me.tbxCustType.TabIndex = 1
        Me.tbxCustType.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Customer Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomers_CustomerTypes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(298, 256)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Add_Remove_Types.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomers_CustomerTypes"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Type Discounts"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
