<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLockVJ
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As VbPowerPack.ImageButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogin As VbPowerPack.ImageButton
    Friend WithEvents lblCurrUser As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents pic_CurrentUser As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLockVJ))
        Me.cmdClose = New VbPowerPack.ImageButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCurrUser = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxPassword = New System.Windows.Forms.TextBox
        Me.cmdLogin = New VbPowerPack.ImageButton
        Me.pic_CurrentUser = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdClose.DisabledImage = CType(resources.GetObject("cmdClose.DisabledImage"), System.Drawing.Image)
        Me.cmdClose.HoverImage = CType(resources.GetObject("cmdClose.HoverImage"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(8, 16)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.NormalImage = CType(resources.GetObject("cmdClose.NormalImage"), System.Drawing.Image)
        Me.cmdClose.PressedImage = CType(resources.GetObject("cmdClose.PressedImage"), System.Drawing.Image)
        Me.cmdClose.ShowFocusRect = False
        Me.cmdClose.Size = New System.Drawing.Size(48, 40)
        Me.cmdClose.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(128, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Current User:"
        '
        'lblCurrUser
        '
        Me.lblCurrUser.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrUser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrUser.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrUser.ForeColor = System.Drawing.Color.White
        Me.lblCurrUser.Location = New System.Drawing.Point(240, 96)
        Me.lblCurrUser.Name = "lblCurrUser"
        Me.lblCurrUser.Size = New System.Drawing.Size(176, 23)
        Me.lblCurrUser.TabIndex = 10
        Me.lblCurrUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(128, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Username:"
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.Color.Transparent
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUserName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.Color.White
        Me.lblUserName.Location = New System.Drawing.Point(240, 128)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(176, 23)
        Me.lblUserName.TabIndex = 10
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(128, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Password:"
        '
        'tbxPassword
        '
        Me.tbxPassword.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPassword.Location = New System.Drawing.Point(240, 160)
        Me.tbxPassword.Name = "tbxPassword"
        Me.tbxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPassword.Size = New System.Drawing.Size(176, 23)
        Me.tbxPassword.TabIndex = 0
        Me.tbxPassword.Text = ""
        '
        'cmdLogin
        '
        Me.cmdLogin.BackColor = System.Drawing.Color.Transparent
        Me.cmdLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLogin.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdLogin.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogin.ForeColor = System.Drawing.Color.White
        Me.cmdLogin.Location = New System.Drawing.Point(432, 80)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.NormalImage = CType(resources.GetObject("cmdLogin.NormalImage"), System.Drawing.Image)
        Me.cmdLogin.ShowFocusRect = False
        Me.cmdLogin.Size = New System.Drawing.Size(144, 104)
        Me.cmdLogin.SizeMode = VbPowerPack.ImageButtonSizeMode.Stretch
        Me.cmdLogin.TabIndex = 1
        Me.cmdLogin.Text = "Login"
        Me.cmdLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pic_CurrentUser
        '
        Me.pic_CurrentUser.BackColor = System.Drawing.Color.Transparent
        Me.pic_CurrentUser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_CurrentUser.Location = New System.Drawing.Point(8, 96)
        Me.pic_CurrentUser.Name = "pic_CurrentUser"
        Me.pic_CurrentUser.Size = New System.Drawing.Size(112, 112)
        Me.pic_CurrentUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_CurrentUser.TabIndex = 15
        Me.pic_CurrentUser.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(208, 392)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(352, 96)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'frmLockVJ
        '
        Me.AcceptButton = Me.cmdLogin
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(744, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbxPassword)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCurrUser)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pic_CurrentUser)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdLogin)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLockVJ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
