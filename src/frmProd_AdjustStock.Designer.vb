<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProd_AdjustStock
    Inherits System.Windows.Forms.Form

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents lblProdName As System.Windows.Forms.Label
    Friend WithEvents lblCurrStock As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents numQty As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSave As NETXP.Controls.XPButton
    Friend WithEvents cmdClose As NETXP.Controls.XPButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.lblProdName = New System.Windows.Forms.Label
        Me.lblCurrStock = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.numQty = New System.Windows.Forms.NumericUpDown
        Me.cmdSave = New NETXP.Controls.XPButton
        Me.cmdClose = New NETXP.Controls.XPButton
        Me.BlendPanel1.SuspendLayout()
        CType(Me.numQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lblProdName)
        Me.BlendPanel1.Controls.Add(Me.lblCurrStock)
        Me.BlendPanel1.Controls.Add(Me.lblQty)
        Me.BlendPanel1.Controls.Add(Me.numQty)
        Me.BlendPanel1.Controls.Add(Me.cmdSave)
        Me.BlendPanel1.Controls.Add(Me.cmdClose)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Name = "BlendPanel1"
        '
        'lblProdName
        '
        Me.lblProdName.BackColor = System.Drawing.Color.Transparent
        Me.lblProdName.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProdName.Location = New System.Drawing.Point(8, 12)
        Me.lblProdName.Name = "lblProdName"
        Me.lblProdName.Size = New System.Drawing.Size(296, 20)
        '
        'lblCurrStock
        '
        Me.lblCurrStock.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrStock.Location = New System.Drawing.Point(8, 40)
        Me.lblCurrStock.Name = "lblCurrStock"
        Me.lblCurrStock.Size = New System.Drawing.Size(296, 20)
        '
        'lblQty
        '
        Me.lblQty.BackColor = System.Drawing.Color.Transparent
        Me.lblQty.Location = New System.Drawing.Point(8, 72)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(128, 20)
        Me.lblQty.Text = "New stock level:"
        '
        'numQty
        '
        Me.numQty.Location = New System.Drawing.Point(144, 70)
        Me.numQty.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numQty.Name = "numQty"
        Me.numQty.Size = New System.Drawing.Size(80, 20)
        Me.numQty.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(144, 112)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 28)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Save"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(229, 112)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 28)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        '
        'frmProd_AdjustStock
        '
        Me.AcceptButton = Me.cmdSave
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(312, 152)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProd_AdjustStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adjust Stock"
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.numQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
