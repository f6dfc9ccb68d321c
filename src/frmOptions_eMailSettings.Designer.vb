<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_eMailSettings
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

        Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
        Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
        Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
        Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
        Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
        Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents tbxsmtAuthMode As System.Windows.Forms.TextBox
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents tbxSendMode As System.Windows.Forms.TextBox
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents tbxPortNo As System.Windows.Forms.TextBox
        Friend WithEvents cmbMailFormat As System.Windows.Forms.ComboBox
        Friend WithEvents Label8 As System.Windows.Forms.Label
        Friend WithEvents tbxTo As System.Windows.Forms.TextBox
        Friend WithEvents Label10 As System.Windows.Forms.Label
        Friend WithEvents tbxSubject As System.Windows.Forms.TextBox
        Friend WithEvents Label11 As System.Windows.Forms.Label
        Friend WithEvents Label12 As System.Windows.Forms.Label
        Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
        Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
        Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
        Friend WithEvents XpGroupBox3 As NETXP.Controls.XPGroupBox
        Friend WithEvents Label9 As System.Windows.Forms.Label
        Friend WithEvents Label13 As System.Windows.Forms.Label
        Friend WithEvents Label14 As System.Windows.Forms.Label
        Friend WithEvents Label15 As System.Windows.Forms.Label
        Friend WithEvents XpGroupBox4 As NETXP.Controls.XPGroupBox
        Friend WithEvents tbxPOP3_serverName As System.Windows.Forms.TextBox
        Friend WithEvents tbxSMTP_serverName As System.Windows.Forms.TextBox
        Friend WithEvents tbxeMailAdd As System.Windows.Forms.TextBox
        Friend WithEvents tbxName As System.Windows.Forms.TextBox
        Friend WithEvents tbxPassword As System.Windows.Forms.TextBox
        Friend WithEvents tbxUsername As System.Windows.Forms.TextBox
        Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_eMailSettings))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.cmbMailFormat = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxTo = New System.Windows.Forms.TextBox
        Me.tbxSubject = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxPOP3_serverName = New System.Windows.Forms.TextBox
        Me.tbxSMTP_serverName = New System.Windows.Forms.TextBox
        Me.tbxSendMode = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxsmtAuthMode = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbxPortNo = New System.Windows.Forms.TextBox
        Me.XpGroupBox3 = New NETXP.Controls.XPGroupBox
        Me.tbxeMailAdd = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.XpGroupBox4 = New NETXP.Controls.XPGroupBox
        Me.tbxPassword = New System.Windows.Forms.TextBox
        Me.tbxUsername = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.XpGroupBox3.SuspendLayout()
        Me.XpGroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ForeColor = System.Drawing.Color.Black
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(570, 39)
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
        Me.cmdSave.Text = "Save Settings"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.tbxSendMode)
        Me.BlendPanel1.Controls.Add(Me.Label5)
        Me.BlendPanel1.Controls.Add(Me.tbxsmtAuthMode)
        Me.BlendPanel1.Controls.Add(Me.Label6)
        Me.BlendPanel1.Controls.Add(Me.Label7)
        Me.BlendPanel1.Controls.Add(Me.tbxPortNo)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox3)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox4)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(570, 401)
        Me.BlendPanel1.TabIndex = 3
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.cmbMailFormat)
        Me.XpGroupBox2.Controls.Add(Me.Label10)
        Me.XpGroupBox2.Controls.Add(Me.Label11)
        Me.XpGroupBox2.Controls.Add(Me.Label8)
        Me.XpGroupBox2.Controls.Add(Me.tbxTo)
        Me.XpGroupBox2.Controls.Add(Me.tbxSubject)
        Me.XpGroupBox2.Controls.Add(Me.Label12)
        Me.XpGroupBox2.Controls.Add(Me.TextBox1)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Location = New System.Drawing.Point(8, 200)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(552, 192)
        Me.XpGroupBox2.TabIndex = 7
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Send Test e-Mail"
        '
        'cmbMailFormat
        '
        Me.cmbMailFormat.Items.AddRange(New Object() {"Text", "HTML"})
        Me.cmbMailFormat.Location = New System.Drawing.Point(80, 24)
        Me.cmbMailFormat.Name = "cmbMailFormat"
        Me.cmbMailFormat.Size = New System.Drawing.Size(96, 24)
        Me.cmbMailFormat.TabIndex = 3
        Me.cmbMailFormat.Text = "Text"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Subject"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Body"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "To"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxTo
        '
        Me.tbxTo.Location = New System.Drawing.Point(80, 64)
        Me.tbxTo.Name = "tbxTo"
        Me.tbxTo.Size = New System.Drawing.Size(464, 20)
        Me.tbxTo.TabIndex = 2
        Me.tbxTo.Text = ""
        '
        'tbxSubject
        '
        Me.tbxSubject.Location = New System.Drawing.Point(80, 96)
        Me.tbxSubject.Name = "tbxSubject"
        Me.tbxSubject.Size = New System.Drawing.Size(464, 20)
        Me.tbxSubject.TabIndex = 2
        Me.tbxSubject.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 23)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Mail Format"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(80, 128)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(464, 56)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = ""
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.Label2)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.tbxPOP3_serverName)
        Me.XpGroupBox1.Controls.Add(Me.tbxSMTP_serverName)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(272, 88)
        Me.XpGroupBox1.TabIndex = 6
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Server Information"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Outgoing Mail Server (SMTP)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Incoming Mail Server (POP3)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxPOP3_serverName
        '
        Me.tbxPOP3_serverName.Location = New System.Drawing.Point(160, 24)
        Me.tbxPOP3_serverName.Name = "tbxPOP3_serverName"
        Me.tbxPOP3_serverName.TabIndex = 2
        Me.tbxPOP3_serverName.Text = ""
        '
        'tbxSMTP_serverName
        '
        Me.tbxSMTP_serverName.Location = New System.Drawing.Point(160, 56)
        Me.tbxSMTP_serverName.Name = "tbxSMTP_serverName"
        Me.tbxSMTP_serverName.TabIndex = 2
        Me.tbxSMTP_serverName.Text = ""
        '
        'tbxSendMode
        '
        Me.tbxSendMode.Location = New System.Drawing.Point(408, 136)
        Me.tbxSendMode.Name = "tbxSendMode"
        Me.tbxSendMode.Size = New System.Drawing.Size(32, 20)
        Me.tbxSendMode.TabIndex = 2
        Me.tbxSendMode.Text = "2"
        Me.tbxSendMode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(296, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "SMTP Authentication Mode"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxsmtAuthMode
        '
        Me.tbxsmtAuthMode.Location = New System.Drawing.Point(408, 104)
        Me.tbxsmtAuthMode.Name = "tbxsmtAuthMode"
        Me.tbxsmtAuthMode.Size = New System.Drawing.Size(32, 20)
        Me.tbxsmtAuthMode.TabIndex = 2
        Me.tbxsmtAuthMode.Text = "1"
        Me.tbxsmtAuthMode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(296, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Send Using"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(296, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Port No"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxPortNo
        '
        Me.tbxPortNo.Location = New System.Drawing.Point(408, 168)
        Me.tbxPortNo.Name = "tbxPortNo"
        Me.tbxPortNo.Size = New System.Drawing.Size(32, 20)
        Me.tbxPortNo.TabIndex = 2
        Me.tbxPortNo.Text = "25"
        Me.tbxPortNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'XpGroupBox3
        '
        Me.XpGroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox3.Controls.Add(Me.tbxeMailAdd)
        Me.XpGroupBox3.Controls.Add(Me.Label14)
        Me.XpGroupBox3.Controls.Add(Me.tbxName)
        Me.XpGroupBox3.Controls.Add(Me.Label15)
        Me.XpGroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox3.Location = New System.Drawing.Point(288, 8)
        Me.XpGroupBox3.Name = "XpGroupBox3"
        Me.XpGroupBox3.Size = New System.Drawing.Size(272, 88)
        Me.XpGroupBox3.TabIndex = 6
        Me.XpGroupBox3.TabStop = False
        Me.XpGroupBox3.Text = "User Information"
        '
        'tbxeMailAdd
        '
        Me.tbxeMailAdd.Location = New System.Drawing.Point(88, 56)
        Me.tbxeMailAdd.Name = "tbxeMailAdd"
        Me.tbxeMailAdd.Size = New System.Drawing.Size(176, 20)
        Me.tbxeMailAdd.TabIndex = 2
        Me.tbxeMailAdd.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Your Name"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxName
        '
        Me.tbxName.Location = New System.Drawing.Point(88, 24)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(176, 20)
        Me.tbxName.TabIndex = 2
        Me.tbxName.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "E-Mail Address"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox4
        '
        Me.XpGroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox4.Controls.Add(Me.tbxPassword)
        Me.XpGroupBox4.Controls.Add(Me.tbxUsername)
        Me.XpGroupBox4.Controls.Add(Me.Label13)
        Me.XpGroupBox4.Controls.Add(Me.Label9)
        Me.XpGroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox4.Location = New System.Drawing.Point(8, 104)
        Me.XpGroupBox4.Name = "XpGroupBox4"
        Me.XpGroupBox4.Size = New System.Drawing.Size(272, 88)
        Me.XpGroupBox4.TabIndex = 6
        Me.XpGroupBox4.TabStop = False
        Me.XpGroupBox4.Text = "Logon Information"
        '
        'tbxPassword
        '
        Me.tbxPassword.Location = New System.Drawing.Point(72, 56)
        Me.tbxPassword.Name = "tbxPassword"
        Me.tbxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPassword.Size = New System.Drawing.Size(96, 20)
        Me.tbxPassword.TabIndex = 2
        Me.tbxPassword.Text = ""
        '
        'tbxUsername
        '
        Me.tbxUsername.Location = New System.Drawing.Point(72, 24)
        Me.tbxUsername.Name = "tbxUsername"
        Me.tbxUsername.Size = New System.Drawing.Size(192, 20)
        Me.tbxUsername.TabIndex = 2
        Me.tbxUsername.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 23)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Username"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Password"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_eMailSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(570, 440)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_eMailSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "e-Mail Settings Settings"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.XpGroupBox3.ResumeLayout(False)
        Me.XpGroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
