<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRental_Trans_UnreturnRental
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxTagno As System.Windows.Forms.TextBox
    Friend WithEvents cmdUnreturn As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdUnreturn2 As System.Windows.Forms.Button
    Friend WithEvents cmdClose2 As System.Windows.Forms.Button
    Protected Friend WithEvents grpRentalDetails As NETXP.Controls.XPGroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Trans_UnreturnRental))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdUnreturn = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdUnreturn2 = New System.Windows.Forms.Button
        Me.grpRentalDetails = New NETXP.Controls.XPGroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxTagno = New System.Windows.Forms.TextBox
        Me.cmdClose2 = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpRentalDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdUnreturn, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(288, 39)
        Me.CommandBar1.TabIndex = 0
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
        'cmdUnreturn
        '
        Me.cmdUnreturn.Image = CType(resources.GetObject("cmdUnreturn.Image"), System.Drawing.Image)
        Me.cmdUnreturn.PadHorizontal = 10
        Me.cmdUnreturn.ShowText = True
        Me.cmdUnreturn.Text = "Un-Return"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdUnreturn2)
        Me.BlendPanel1.Controls.Add(Me.grpRentalDetails)
        Me.BlendPanel1.Controls.Add(Me.cmdClose2)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(288, 103)
        Me.BlendPanel1.TabIndex = 0
        '
        'cmdUnreturn2
        '
        Me.cmdUnreturn2.Location = New System.Drawing.Point(312, 8)
        Me.cmdUnreturn2.Name = "cmdUnreturn2"
        Me.cmdUnreturn2.TabIndex = 1
        Me.cmdUnreturn2.Text = "Unreturn"
        '
        'grpRentalDetails
        '
        Me.grpRentalDetails.BackColor = System.Drawing.SystemColors.Control
        Me.grpRentalDetails.Controls.Add(Me.Label1)
        Me.grpRentalDetails.Controls.Add(Me.tbxTagno)
        Me.grpRentalDetails.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRentalDetails.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRentalDetails.Location = New System.Drawing.Point(8, 8)
        Me.grpRentalDetails.Name = "grpRentalDetails"
        Me.grpRentalDetails.Size = New System.Drawing.Size(264, 88)
        Me.grpRentalDetails.TabIndex = 0
        Me.grpRentalDetails.TabStop = False
        Me.grpRentalDetails.Text = "Rental Details"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter / Scan Tag Number to Un-return"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTagno
        '
        Me.tbxTagno.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxTagno.Location = New System.Drawing.Point(168, 32)
        Me.tbxTagno.Name = "tbxTagno"
        Me.tbxTagno.Size = New System.Drawing.Size(88, 23)
        Me.tbxTagno.TabIndex = 0
        Me.tbxTagno.Text = ""
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.Location = New System.Drawing.Point(312, 40)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.TabIndex = 1
        Me.cmdClose2.Text = "Close"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRental_Trans_UnreturnRental
        '
        Me.AcceptButton = Me.cmdUnreturn2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(288, 142)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_UnReturn_Rentals.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRental_Trans_UnreturnRental"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Un-return Rental"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpRentalDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
