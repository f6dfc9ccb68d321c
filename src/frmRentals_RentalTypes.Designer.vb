<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRentals_RentalTypes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents grpRentalTypes As NETXP.Controls.XPGroupBox
    Friend WithEvents lstviewRentalTypes As System.Windows.Forms.ListView
    Friend WithEvents colmRentalTypes As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxRentalType As System.Windows.Forms.TextBox
    Friend WithEvents cmdDelete As VbPowerPack.ImageButton
    Friend WithEvents cmdAdd As VbPowerPack.ImageButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_RentalTypes))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdDelete = New VbPowerPack.ImageButton
        Me.lstviewRentalTypes = New System.Windows.Forms.ListView
        Me.colmRentalTypes = New System.Windows.Forms.ColumnHeader
        Me.grpRentalTypes = New NETXP.Controls.XPGroupBox
        Me.cmdAdd = New VbPowerPack.ImageButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxRentalType = New System.Windows.Forms.TextBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpRentalTypes.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(296, 39)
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
        'CommandBarSeparatorItem1
        '
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'CommandBarSeparatorItem2
        '
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdDelete)
        Me.BlendPanel1.Controls.Add(Me.lstviewRentalTypes)
        Me.BlendPanel1.Controls.Add(Me.grpRentalTypes)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(296, 223)
        Me.BlendPanel1.TabIndex = 3
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.Transparent
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdDelete.Location = New System.Drawing.Point(240, 80)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.NormalImage = CType(resources.GetObject("cmdDelete.NormalImage"), System.Drawing.Image)
        Me.cmdDelete.Size = New System.Drawing.Size(48, 56)
        Me.cmdDelete.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lstviewRentalTypes
        '
        Me.lstviewRentalTypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmRentalTypes})
        Me.lstviewRentalTypes.FullRowSelect = True
        Me.lstviewRentalTypes.GridLines = True
        Me.lstviewRentalTypes.Location = New System.Drawing.Point(8, 80)
        Me.lstviewRentalTypes.MultiSelect = False
        Me.lstviewRentalTypes.Name = "lstviewRentalTypes"
        Me.lstviewRentalTypes.Size = New System.Drawing.Size(232, 136)
        Me.lstviewRentalTypes.TabIndex = 1
        Me.lstviewRentalTypes.View = System.Windows.Forms.View.Details
        '
        'colmRentalTypes
        '
        Me.colmRentalTypes.Text = "Rental Types"
        Me.colmRentalTypes.Width = 216
        '
        'grpRentalTypes
        '
        Me.grpRentalTypes.BackColor = System.Drawing.SystemColors.Control
        Me.grpRentalTypes.Controls.Add(Me.cmdAdd)
        Me.grpRentalTypes.Controls.Add(Me.Label1)
        Me.grpRentalTypes.Controls.Add(Me.tbxRentalType)
        Me.grpRentalTypes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRentalTypes.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRentalTypes.Location = New System.Drawing.Point(8, 8)
        Me.grpRentalTypes.Name = "grpRentalTypes"
        Me.grpRentalTypes.Size = New System.Drawing.Size(280, 64)
        Me.grpRentalTypes.TabIndex = 0
        Me.grpRentalTypes.TabStop = False
        Me.grpRentalTypes.Text = "Add Rental Type"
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
        Me.cmdAdd.Location = New System.Drawing.Point(224, 24)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.NormalImage = CType(resources.GetObject("cmdAdd.NormalImage"), System.Drawing.Image)
        Me.cmdAdd.PressedImage = CType(resources.GetObject("cmdAdd.PressedImage"), System.Drawing.Image)
        Me.cmdAdd.Size = New System.Drawing.Size(48, 24)
        Me.cmdAdd.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdAdd.TabIndex = 19
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Rental Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxRentalType
        '
        Me.tbxRentalType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRentalType.Location = New System.Drawing.Point(80, 24)
        Me.tbxRentalType.Name = "tbxRentalType"
        Me.tbxRentalType.Size = New System.Drawing.Size(136, 20)
        Me.tbxRentalType.TabIndex = 0
        Me.tbxRentalType.Text = ""
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_RentalTypes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(296, 262)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_Add_Remove_Rental_Types.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRentals_RentalTypes"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rental Types"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpRentalTypes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
