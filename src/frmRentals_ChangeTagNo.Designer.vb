<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRentals_ChangeTagNo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lblTag1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxOldTag As System.Windows.Forms.TextBox
    Protected Friend WithEvents grpRentalItem As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxNewTag As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave2 As System.Windows.Forms.Button
    Friend WithEvents cmdClose2 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRentals_ChangeTagNo))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdSave2 = New System.Windows.Forms.Button
        Me.grpRentalItem = New NETXP.Controls.XPGroupBox
        Me.tbxNewTag = New System.Windows.Forms.TextBox
        Me.lblTag1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxOldTag = New System.Windows.Forms.TextBox
        Me.cmdClose2 = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpRentalItem.SuspendLayout()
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
        Me.CommandBar1.Size = New System.Drawing.Size(320, 39)
        Me.CommandBar1.TabIndex = 1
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
        Me.BlendPanel1.Controls.Add(Me.cmdSave2)
        Me.BlendPanel1.Controls.Add(Me.grpRentalItem)
        Me.BlendPanel1.Controls.Add(Me.cmdClose2)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(320, 127)
        Me.BlendPanel1.TabIndex = 0
        '
        'cmdSave2
        '
        Me.cmdSave2.Location = New System.Drawing.Point(352, 8)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.TabIndex = 1
        Me.cmdSave2.Text = "Save"
        '
        'grpRentalItem
        '
        Me.grpRentalItem.BackColor = System.Drawing.SystemColors.Control
        Me.grpRentalItem.Controls.Add(Me.tbxNewTag)
        Me.grpRentalItem.Controls.Add(Me.lblTag1)
        Me.grpRentalItem.Controls.Add(Me.Label1)
        Me.grpRentalItem.Controls.Add(Me.tbxOldTag)
        Me.grpRentalItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRentalItem.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRentalItem.Location = New System.Drawing.Point(8, 8)
        Me.grpRentalItem.Name = "grpRentalItem"
        Me.grpRentalItem.Size = New System.Drawing.Size(296, 112)
        Me.grpRentalItem.TabIndex = 0
        Me.grpRentalItem.TabStop = False
        Me.grpRentalItem.Text = "Rental Item"
        '
        'tbxNewTag
        '
        Me.tbxNewTag.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewTag.Location = New System.Drawing.Point(152, 64)
        Me.tbxNewTag.Name = "tbxNewTag"
        Me.tbxNewTag.TabIndex = 2
        Me.tbxNewTag.Text = ""
        Me.tbxNewTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTag1
        '
        Me.lblTag1.BackColor = System.Drawing.Color.Transparent
        Me.lblTag1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTag1.Location = New System.Drawing.Point(16, 32)
        Me.lblTag1.Name = "lblTag1"
        Me.lblTag1.Size = New System.Drawing.Size(128, 23)
        Me.lblTag1.TabIndex = 0
        Me.lblTag1.Text = "Enter Old Tag Number"
        Me.lblTag1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter New Tag Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxOldTag
        '
        Me.tbxOldTag.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOldTag.Location = New System.Drawing.Point(152, 32)
        Me.tbxOldTag.Name = "tbxOldTag"
        Me.tbxOldTag.TabIndex = 1
        Me.tbxOldTag.Text = ""
        Me.tbxOldTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.Location = New System.Drawing.Point(352, 40)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.TabIndex = 1
        Me.cmdClose2.Text = "Close"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRentals_ChangeTagNo
        '
        Me.AcceptButton = Me.cmdSave2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(320, 166)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.HelpProvider1.SetHelpKeyword(Me, "Rent_ChangeTagNumber.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRentals_ChangeTagNo"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Rental Item Tag Number"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpRentalItem.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
