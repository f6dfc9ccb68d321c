<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductValidity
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
    Friend WithEvents tbxprodkey1 As System.Windows.Forms.TextBox
    Friend WithEvents tbxprodkey2 As System.Windows.Forms.TextBox
    Friend WithEvents tbxprodkey3 As System.Windows.Forms.TextBox
    Friend WithEvents tbxprodkey4 As System.Windows.Forms.TextBox
    Friend WithEvents picVideo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdRegister As VbPowerPack.ImageButton
    Friend WithEvents cmdEvaluate As VbPowerPack.ImageButton
    Friend WithEvents cmdClose As VbPowerPack.ImageButton
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProductValidity))
        Me.tbxprodkey1 = New System.Windows.Forms.TextBox
        Me.tbxprodkey2 = New System.Windows.Forms.TextBox
        Me.tbxprodkey3 = New System.Windows.Forms.TextBox
        Me.tbxprodkey4 = New System.Windows.Forms.TextBox
        Me.picVideo = New System.Windows.Forms.PictureBox
        Me.cmdRegister = New VbPowerPack.ImageButton
        Me.cmdEvaluate = New VbPowerPack.ImageButton
        Me.cmdClose = New VbPowerPack.ImageButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tbxprodkey1
        '
        Me.tbxprodkey1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxprodkey1.Location = New System.Drawing.Point(8, 352)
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
        Me.tbxprodkey2.Location = New System.Drawing.Point(80, 352)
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
        Me.tbxprodkey3.Location = New System.Drawing.Point(152, 352)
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
        Me.tbxprodkey4.Location = New System.Drawing.Point(224, 352)
        Me.tbxprodkey4.MaxLength = 4
        Me.tbxprodkey4.Name = "tbxprodkey4"
        Me.tbxprodkey4.Size = New System.Drawing.Size(64, 22)
        Me.tbxprodkey4.TabIndex = 3
        Me.tbxprodkey4.Text = ""
        Me.tbxprodkey4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picVideo
        '
        Me.picVideo.Dock = System.Windows.Forms.DockStyle.Top
        Me.picVideo.Image = CType(resources.GetObject("picVideo.Image"), System.Drawing.Image)
        Me.picVideo.Location = New System.Drawing.Point(0, 0)
        Me.picVideo.Name = "picVideo"
        Me.picVideo.Size = New System.Drawing.Size(472, 256)
        Me.picVideo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVideo.TabIndex = 10
        Me.picVideo.TabStop = False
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
        Me.cmdRegister.Location = New System.Drawing.Point(304, 344)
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
        'cmdEvaluate
        '
        Me.cmdEvaluate.BackColor = System.Drawing.Color.Transparent
        Me.cmdEvaluate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEvaluate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdEvaluate.DisabledImage = CType(resources.GetObject("cmdEvaluate.DisabledImage"), System.Drawing.Image)
        Me.cmdEvaluate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEvaluate.ForeColor = System.Drawing.Color.Black
        Me.cmdEvaluate.HoverImage = CType(resources.GetObject("cmdEvaluate.HoverImage"), System.Drawing.Image)
        Me.cmdEvaluate.Location = New System.Drawing.Point(392, 344)
        Me.cmdEvaluate.Name = "cmdEvaluate"
        Me.cmdEvaluate.NormalImage = CType(resources.GetObject("cmdEvaluate.NormalImage"), System.Drawing.Image)
        Me.cmdEvaluate.PressedImage = CType(resources.GetObject("cmdEvaluate.PressedImage"), System.Drawing.Image)
        Me.cmdEvaluate.Size = New System.Drawing.Size(72, 32)
        Me.cmdEvaluate.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdEvaluate.TabIndex = 5
        Me.cmdEvaluate.Text = "Evaluate"
        Me.cmdEvaluate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdClose.Size = New System.Drawing.Size(56, 48)
        Me.cmdClose.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 23)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Enter Product Key"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMessage.Location = New System.Drawing.Point(8, 264)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(456, 56)
        Me.lblMessage.TabIndex = 13
        Me.lblMessage.Text = "Welcome to Video Junky. This software is designed to manage your video store. You" & _
            " are welcome to evaluate this product for 30 days. After this time you need to p" & _
            "urchase a licence key from the developers."
        '
        'frmProductValidity
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(472, 392)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.picVideo)
        Me.Controls.Add(Me.tbxprodkey3)
        Me.Controls.Add(Me.tbxprodkey4)
        Me.Controls.Add(Me.tbxprodkey1)
        Me.Controls.Add(Me.tbxprodkey2)
        Me.Controls.Add(Me.cmdEvaluate)
        Me.Controls.Add(Me.lblMessage)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProductValidity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky Registration"
        Me.ResumeLayout(False)

    End Sub

End Class
