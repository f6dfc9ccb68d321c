Partial Class frmDB_ChangeDBPassword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdChangePS As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxOldPS As System.Windows.Forms.TextBox
    Friend WithEvents tbxVerifyPS As System.Windows.Forms.TextBox
    Friend WithEvents tbxNewPS As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpSecDB As NETXP.Controls.XPGroupBox
    Friend WithEvents grpMainDB As NETXP.Controls.XPGroupBox
    Friend WithEvents chbMainDB As NETXP.Controls.XPCheckBox
    Friend WithEvents chbSecDB As NETXP.Controls.XPCheckBox
    Friend WithEvents img_Icons As System.Windows.Forms.ImageList
    Friend WithEvents tbxNewsecPS As System.Windows.Forms.TextBox
    Friend WithEvents tbxVerifysecPS As System.Windows.Forms.TextBox
    Friend WithEvents tbxOldsecPS As System.Windows.Forms.TextBox
    Friend WithEvents cmdChange2 As NETXP.Controls.XPButton
    Friend WithEvents cmdCancel2 As NETXP.Controls.XPButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDB_ChangeDBPassword))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdChange2 = New NETXP.Controls.XPButton
        Me.chbMainDB = New NETXP.Controls.XPCheckBox
        Me.grpMainDB = New NETXP.Controls.XPGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxNewPS = New System.Windows.Forms.TextBox
        Me.tbxVerifyPS = New System.Windows.Forms.TextBox
        Me.tbxOldPS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpSecDB = New NETXP.Controls.XPGroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbxNewsecPS = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxOldsecPS = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxVerifysecPS = New System.Windows.Forms.TextBox
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdChangePS = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.chbSecDB = New NETXP.Controls.XPCheckBox
        Me.cmdCancel2 = New NETXP.Controls.XPButton
        Me.img_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.BlendPanel1.SuspendLayout()
        Me.grpMainDB.SuspendLayout()
        Me.grpSecDB.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdChange2)
        Me.BlendPanel1.Controls.Add(Me.chbMainDB)
        Me.BlendPanel1.Controls.Add(Me.grpMainDB)
        Me.BlendPanel1.Controls.Add(Me.grpSecDB)
        Me.BlendPanel1.Controls.Add(Me.CommandBar1)
        Me.BlendPanel1.Controls.Add(Me.chbSecDB)
        Me.BlendPanel1.Controls.Add(Me.cmdCancel2)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(418, 200)
        Me.BlendPanel1.TabIndex = 0
        '
        'cmdChange2
        '
        Me.cmdChange2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChange2.Location = New System.Drawing.Point(368, 248)
        Me.cmdChange2.Name = "cmdChange2"
        Me.cmdChange2.Size = New System.Drawing.Size(64, 23)
        Me.cmdChange2.TabIndex = 5
        Me.cmdChange2.Text = "Change"
        '
        'chbMainDB
        '
        Me.chbMainDB.BackColor = System.Drawing.Color.Transparent
        Me.chbMainDB.Checked = True
        Me.chbMainDB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbMainDB.Location = New System.Drawing.Point(8, 48)
        Me.chbMainDB.Name = "chbMainDB"
        Me.chbMainDB.Size = New System.Drawing.Size(200, 16)
        Me.chbMainDB.TabIndex = 1
        Me.chbMainDB.Text = "Change Main Database Password"
        '
        'grpMainDB
        '
        Me.grpMainDB.BackColor = System.Drawing.SystemColors.Control
        Me.grpMainDB.Controls.Add(Me.Label3)
        Me.grpMainDB.Controls.Add(Me.tbxNewPS)
        Me.grpMainDB.Controls.Add(Me.tbxVerifyPS)
        Me.grpMainDB.Controls.Add(Me.tbxOldPS)
        Me.grpMainDB.Controls.Add(Me.Label1)
        Me.grpMainDB.Controls.Add(Me.Label2)
        Me.grpMainDB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpMainDB.Location = New System.Drawing.Point(8, 72)
        Me.grpMainDB.Name = "grpMainDB"
        Me.grpMainDB.Size = New System.Drawing.Size(192, 120)
        Me.grpMainDB.TabIndex = 3
        Me.grpMainDB.TabStop = False
        Me.grpMainDB.Text = "Main Database"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Verify New Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxNewPS
        '
        Me.tbxNewPS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewPS.Location = New System.Drawing.Point(128, 56)
        Me.tbxNewPS.MaxLength = 8
        Me.tbxNewPS.Name = "tbxNewPS"
        Me.tbxNewPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxNewPS.Size = New System.Drawing.Size(56, 23)
        Me.tbxNewPS.TabIndex = 1
        Me.tbxNewPS.Text = ""
        '
        'tbxVerifyPS
        '
        Me.tbxVerifyPS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxVerifyPS.Location = New System.Drawing.Point(128, 88)
        Me.tbxVerifyPS.MaxLength = 8
        Me.tbxVerifyPS.Name = "tbxVerifyPS"
        Me.tbxVerifyPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxVerifyPS.Size = New System.Drawing.Size(56, 23)
        Me.tbxVerifyPS.TabIndex = 2
        Me.tbxVerifyPS.Text = ""
        '
        'tbxOldPS
        '
        Me.tbxOldPS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOldPS.Location = New System.Drawing.Point(128, 24)
        Me.tbxOldPS.MaxLength = 8
        Me.tbxOldPS.Name = "tbxOldPS"
        Me.tbxOldPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxOldPS.Size = New System.Drawing.Size(56, 23)
        Me.tbxOldPS.TabIndex = 0
        Me.tbxOldPS.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enter Old Password"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter New Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpSecDB
        '
        Me.grpSecDB.BackColor = System.Drawing.SystemColors.Control
        Me.grpSecDB.Controls.Add(Me.Label6)
        Me.grpSecDB.Controls.Add(Me.tbxNewsecPS)
        Me.grpSecDB.Controls.Add(Me.Label4)
        Me.grpSecDB.Controls.Add(Me.tbxOldsecPS)
        Me.grpSecDB.Controls.Add(Me.Label5)
        Me.grpSecDB.Controls.Add(Me.tbxVerifysecPS)
        Me.grpSecDB.Enabled = False
        Me.grpSecDB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSecDB.Location = New System.Drawing.Point(208, 72)
        Me.grpSecDB.Name = "grpSecDB"
        Me.grpSecDB.Size = New System.Drawing.Size(200, 120)
        Me.grpSecDB.TabIndex = 4
        Me.grpSecDB.TabStop = False
        Me.grpSecDB.Text = "Security Database"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Enter New Password"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxNewsecPS
        '
        Me.tbxNewsecPS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewsecPS.Location = New System.Drawing.Point(128, 56)
        Me.tbxNewsecPS.MaxLength = 8
        Me.tbxNewsecPS.Name = "tbxNewsecPS"
        Me.tbxNewsecPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxNewsecPS.Size = New System.Drawing.Size(56, 23)
        Me.tbxNewsecPS.TabIndex = 1
        Me.tbxNewsecPS.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Verify New Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxOldsecPS
        '
        Me.tbxOldsecPS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOldsecPS.Location = New System.Drawing.Point(128, 24)
        Me.tbxOldsecPS.MaxLength = 8
        Me.tbxOldsecPS.Name = "tbxOldsecPS"
        Me.tbxOldsecPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxOldsecPS.Size = New System.Drawing.Size(56, 23)
        Me.tbxOldsecPS.TabIndex = 0
        Me.tbxOldsecPS.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Enter Old Password"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxVerifysecPS
        '
        Me.tbxVerifysecPS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxVerifysecPS.Location = New System.Drawing.Point(128, 88)
        Me.tbxVerifysecPS.MaxLength = 8
        Me.tbxVerifysecPS.Name = "tbxVerifysecPS"
        Me.tbxVerifysecPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxVerifysecPS.Size = New System.Drawing.Size(56, 23)
        Me.tbxVerifysecPS.TabIndex = 2
        Me.tbxVerifysecPS.Text = ""
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem1, Me.cmdChangePS})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(418, 45)
        Me.CommandBar1.TabIndex = 0
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdChangePS
        '
        Me.cmdChangePS.Image = CType(resources.GetObject("cmdChangePS.Image"), System.Drawing.Image)
        Me.cmdChangePS.PadHorizontal = 10
        Me.cmdChangePS.PadVertical = 8
        Me.cmdChangePS.ShowText = True
        Me.cmdChangePS.Text = "Change"
        '
        'chbSecDB
        '
        Me.chbSecDB.BackColor = System.Drawing.Color.Transparent
        Me.chbSecDB.Location = New System.Drawing.Point(208, 48)
        Me.chbSecDB.Name = "chbSecDB"
        Me.chbSecDB.Size = New System.Drawing.Size(216, 24)
        Me.chbSecDB.TabIndex = 2
        Me.chbSecDB.Text = "Change Security Database Password"
        '
        'cmdCancel2
        '
        Me.cmdCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel2.Location = New System.Drawing.Point(288, 248)
        Me.cmdCancel2.Name = "cmdCancel2"
        Me.cmdCancel2.Size = New System.Drawing.Size(64, 23)
        Me.cmdCancel2.TabIndex = 5
        Me.cmdCancel2.Text = "Cancel"
        '
        'img_Icons
        '
        Me.img_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.img_Icons.ImageStream = CType(resources.GetObject("img_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmDB_ChangeDBPassword
        '
        Me.AcceptButton = Me.cmdChange2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel2
        Me.ClientSize = New System.Drawing.Size(418, 200)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "DB_Change_Passwords.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDB_ChangeDBPassword"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Database Password"
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpMainDB.ResumeLayout(False)
        Me.grpSecDB.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
