<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductValidity_EnterKey
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbxprodkey1 As System.Windows.Forms.TextBox
    Friend WithEvents tbxprodkey2 As System.Windows.Forms.TextBox
    Friend WithEvents tbxprodkey3 As System.Windows.Forms.TextBox
    Friend WithEvents tbxprodkey4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdRegister As VbPowerPack.ImageButton
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProductValidity_EnterKey))
        Me.tbxprodkey1 = New System.Windows.Forms.TextBox
        Me.tbxprodkey2 = New System.Windows.Forms.TextBox
        Me.tbxprodkey3 = New System.Windows.Forms.TextBox
        Me.tbxprodkey4 = New System.Windows.Forms.TextBox
        Me.cmdRegister = New VbPowerPack.ImageButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbxprodkey1
        '
        Me.tbxprodkey1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxprodkey1.Location = New System.Drawing.Point(8, 72)
        Me.tbxprodkey1.MaxLength = 4
        Me.tbxprodkey1.Name = "tbxprodkey1"
        Me.tbxprodkey1.Size = New System.Drawing.Size(64, 22)
        Me.tbxprodkey1.TabIndex = 0
        Me.tbxprodkey1.Text = ""
        Me.tbxprodkey1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbxprodkey2
        '
        Me.tbxprodkey2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxprodkey2.Location = New System.Drawing.Point(80, 72)
        Me.tbxprodkey2.MaxLength = 4
        Me.tbxprodkey2.Name = "tbxprodkey2"
        Me.tbxprodkey2.Size = New System.Drawing.Size(64, 22)
        Me.tbxprodkey2.TabIndex = 1
        Me.tbxprodkey2.Text = ""
        Me.tbxprodkey2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbxprodkey3
        '
        Me.tbxprodkey3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxprodkey3.Location = New System.Drawing.Point(152, 72)
        Me.tbxprodkey3.MaxLength = 4
        Me.tbxprodkey3.Name = "tbxprodkey3"
        Me.tbxprodkey3.Size = New System.Drawing.Size(64, 22)
        Me.tbxprodkey3.TabIndex = 2
        Me.tbxprodkey3.Text = ""
        Me.tbxprodkey3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbxprodkey4
        '
        Me.tbxprodkey4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxprodkey4.Location = New System.Drawing.Point(224, 72)
        Me.tbxprodkey4.MaxLength = 4
        Me.tbxprodkey4.Name = "tbxprodkey4"
        Me.tbxprodkey4.Size = New System.Drawing.Size(64, 22)
        Me.tbxprodkey4.TabIndex = 3
        Me.tbxprodkey4.Text = ""
        Me.tbxprodkey4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdRegister
        '
        Me.cmdRegister.BackColor = System.Drawing.Color.Transparent
        Me.cmdRegister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRegister.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdRegister.DisabledImage = CType(resources.GetObject("cmdRegister.DisabledImage"), System.Drawing.Image)
        Me.cmdRegister.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegister.ForeColor = System.Drawing.Color.Black
        Me.cmdRegister.HoverImage = CType(resources.GetObject("cmdRegister.HoverImage"), System.Drawing.Image)
        Me.cmdRegister.Location = New System.Drawing.Point(216, 104)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.NormalImage = CType(resources.GetObject("cmdRegister.NormalImage"), System.Drawing.Image)
        Me.cmdRegister.PressedImage = CType(resources.GetObject("cmdRegister.PressedImage"), System.Drawing.Image)
        Me.cmdRegister.Size = New System.Drawing.Size(72, 32)
        Me.cmdRegister.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdRegister.TabIndex = 4
        Me.cmdRegister.Text = "Register"
        Me.cmdRegister.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdRegister.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 23)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Enter Product Key"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.CommandBar1)
        Me.BlendPanel1.Controls.Add(Me.tbxprodkey4)
        Me.BlendPanel1.Controls.Add(Me.tbxprodkey3)
        Me.BlendPanel1.Controls.Add(Me.tbxprodkey2)
        Me.BlendPanel1.Controls.Add(Me.cmdRegister)
        Me.BlendPanel1.Controls.Add(Me.tbxprodkey1)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(298, 144)
        Me.BlendPanel1.TabIndex = 14
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(298, 37)
        Me.CommandBar1.TabIndex = 14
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
        'frmProductValidity_EnterKey
        '
        Me.AcceptButton = Me.cmdRegister
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(298, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProductValidity_EnterKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky Registration"
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
