<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRentals_Edit_EditItem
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_Edit_EditItem))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.tbxTotalIncome = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chbActive = New NETXP.Controls.XPCheckBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.tbxCostPrice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxTagNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblReason = New System.Windows.Forms.Label
        Me.tbxReason = New System.Windows.Forms.TextBox
        Me.lblItemRef = New System.Windows.Forms.Label
        Me.tbxItemId = New System.Windows.Forms.TextBox
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmarSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.cmdClose2 = New NETXP.Controls.XPButton
        Me.cmdEnter = New NETXP.Controls.XPButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.tbxTotalIncome)
        Me.BlendPanel1.Controls.Add(Me.Label7)
        Me.BlendPanel1.Controls.Add(Me.chbActive)
        Me.BlendPanel1.Controls.Add(Me.cmbType)
        Me.BlendPanel1.Controls.Add(Me.tbxCostPrice)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.tbxTagNo)
        Me.BlendPanel1.Controls.Add(Me.Label3)
        Me.BlendPanel1.Controls.Add(Me.lblReason)
        Me.BlendPanel1.Controls.Add(Me.tbxReason)
        Me.BlendPanel1.Controls.Add(Me.lblItemRef)
        Me.BlendPanel1.Controls.Add(Me.tbxItemId)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(362, 224)
        Me.BlendPanel1.TabIndex = 0
        '
        'tbxTotalIncome
        '
        Me.tbxTotalIncome.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTotalIncome.Location = New System.Drawing.Point(280, 112)
        Me.tbxTotalIncome.Name = "tbxTotalIncome"
        Me.tbxTotalIncome.Size = New System.Drawing.Size(72, 23)
        Me.tbxTotalIncome.TabIndex = 4
        Me.tbxTotalIncome.Text = ""
        Me.tbxTotalIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(200, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Total Income"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chbActive
        '
        Me.chbActive.BackColor = System.Drawing.Color.Transparent
        Me.chbActive.Location = New System.Drawing.Point(80, 112)
        Me.chbActive.Name = "chbActive"
        Me.chbActive.Size = New System.Drawing.Size(72, 24)
        Me.chbActive.TabIndex = 2
        Me.chbActive.Text = "Active"
        '
        'cmbType
        '
        Me.cmbType.Items.AddRange(New Object() {"DVD", "VHS", "PS3 game", "PS3 Console", "PS2 game", "PS2 Console", "PS1 game", "PS1 Console", "UMD", "DVD Player", "VHS Machine", "TV"})
        Me.cmbType.Location = New System.Drawing.Point(80, 48)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(104, 24)
        Me.cmbType.TabIndex = 0
        '
        'tbxCostPrice
        '
        Me.tbxCostPrice.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCostPrice.Location = New System.Drawing.Point(280, 80)
        Me.tbxCostPrice.Name = "tbxCostPrice"
        Me.tbxCostPrice.Size = New System.Drawing.Size(72, 23)
        Me.tbxCostPrice.TabIndex = 3
        Me.tbxCostPrice.Text = ""
        Me.tbxCostPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Item Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(200, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Cost Price"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTagNo
        '
        Me.tbxTagNo.Location = New System.Drawing.Point(80, 80)
        Me.tbxTagNo.Name = "tbxTagNo"
        Me.tbxTagNo.ReadOnly = True
        Me.tbxTagNo.Size = New System.Drawing.Size(104, 20)
        Me.tbxTagNo.TabIndex = 1
        Me.tbxTagNo.Text = ""
        Me.tbxTagNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Tag Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReason
        '
        Me.lblReason.BackColor = System.Drawing.Color.Transparent
        Me.lblReason.Location = New System.Drawing.Point(8, 152)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(72, 23)
        Me.lblReason.TabIndex = 0
        Me.lblReason.Text = "Reason"
        Me.lblReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReason.Visible = False
        '
        'tbxReason
        '
        Me.tbxReason.Location = New System.Drawing.Point(80, 152)
        Me.tbxReason.Multiline = True
        Me.tbxReason.Name = "tbxReason"
        Me.tbxReason.Size = New System.Drawing.Size(272, 64)
        Me.tbxReason.TabIndex = 5
        Me.tbxReason.Text = ""
        Me.tbxReason.Visible = False
        '
        'lblItemRef
        '
        Me.lblItemRef.BackColor = System.Drawing.Color.Transparent
        Me.lblItemRef.Location = New System.Drawing.Point(200, 48)
        Me.lblItemRef.Name = "lblItemRef"
        Me.lblItemRef.Size = New System.Drawing.Size(64, 24)
        Me.lblItemRef.TabIndex = 0
        Me.lblItemRef.Text = "Item ID"
        Me.lblItemRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxItemId
        '
        Me.tbxItemId.Location = New System.Drawing.Point(280, 48)
        Me.tbxItemId.Name = "tbxItemId"
        Me.tbxItemId.ReadOnly = True
        Me.tbxItemId.Size = New System.Drawing.Size(72, 20)
        Me.tbxItemId.TabIndex = 2
        Me.tbxItemId.Text = ""
        Me.tbxItemId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 4015
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmarSep1, Me.cmdSave})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(362, 39)
        Me.CommandBar1.TabIndex = 0
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 20
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 20
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEdit, Me.mnuSave})
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 0
        Me.mnuEdit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.mnuEdit.Text = "Edit"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 1
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.Text = "Save"
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose2.Location = New System.Drawing.Point(192, 288)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.TabIndex = 3
        Me.cmdClose2.Text = "Close"
        '
        'cmdEnter
        '
        Me.cmdEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnter.Location = New System.Drawing.Point(280, 288)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.TabIndex = 3
        Me.cmdEnter.Text = "Enter"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_Edit_EditItem
        '
        Me.AcceptButton = Me.cmdEnter
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(362, 224)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.cmdClose2)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.cmdEnter)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRentals_Edit_EditItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View/Edit Rental Item"
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmarSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents tbxCostPrice As System.Windows.Forms.TextBox
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Friend WithEvents cmdClose2 As NETXP.Controls.XPButton
    Friend WithEvents cmdEnter As NETXP.Controls.XPButton
    Friend WithEvents tbxReason As System.Windows.Forms.TextBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblItemRef As System.Windows.Forms.Label
    Friend WithEvents chbActive As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxItemId As System.Windows.Forms.TextBox
    Friend WithEvents tbxTotalIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
