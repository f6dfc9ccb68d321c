<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationError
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
    Friend WithEvents imgLst_Icons As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmApplicationError))
        Me.imgLst_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.tbxErrDesc = New System.Windows.Forms.TextBox
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.tbxOperation = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdOK = New VbPowerPack.ImageButton
        Me.cmdSaveToFile = New VbPowerPack.ImageButton
        Me.cmdSendMail = New VbPowerPack.ImageButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxErrDetailDesc = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxErrDate = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxComment = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgLst_Icons
        '
        Me.imgLst_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgLst_Icons.ImageStream = CType(resources.GetObject("imgLst_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLst_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'tbxErrDesc
        '
        Me.tbxErrDesc.BackColor = System.Drawing.SystemColors.Control
        Me.tbxErrDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxErrDesc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxErrDesc.Location = New System.Drawing.Point(88, 144)
        Me.tbxErrDesc.Multiline = True
        Me.tbxErrDesc.Name = "tbxErrDesc"
        Me.tbxErrDesc.ReadOnly = True
        Me.tbxErrDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxErrDesc.Size = New System.Drawing.Size(328, 40)
        Me.tbxErrDesc.TabIndex = 13
        Me.tbxErrDesc.Text = ""
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.Color.White)
        Me.BlendPanel1.Controls.Add(Me.tbxOperation)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Controls.Add(Me.cmdOK)
        Me.BlendPanel1.Controls.Add(Me.tbxErrDesc)
        Me.BlendPanel1.Controls.Add(Me.cmdSaveToFile)
        Me.BlendPanel1.Controls.Add(Me.cmdSendMail)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.Label3)
        Me.BlendPanel1.Controls.Add(Me.tbxErrDetailDesc)
        Me.BlendPanel1.Controls.Add(Me.Label4)
        Me.BlendPanel1.Controls.Add(Me.tbxErrDate)
        Me.BlendPanel1.Controls.Add(Me.Label5)
        Me.BlendPanel1.Controls.Add(Me.tbxComment)
        Me.BlendPanel1.Controls.Add(Me.PictureBox1)
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(432, 448)
        Me.BlendPanel1.TabIndex = 0
        '
        'tbxOperation
        '
        Me.tbxOperation.BackColor = System.Drawing.SystemColors.Control
        Me.tbxOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxOperation.Location = New System.Drawing.Point(88, 112)
        Me.tbxOperation.Name = "tbxOperation"
        Me.tbxOperation.ReadOnly = True
        Me.tbxOperation.Size = New System.Drawing.Size(312, 20)
        Me.tbxOperation.TabIndex = 15
        Me.tbxOperation.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(8, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Operation"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Transparent
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.Black
        Me.cmdOK.HoverImage = CType(resources.GetObject("cmdOK.HoverImage"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(320, 320)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.NormalImage = CType(resources.GetObject("cmdOK.NormalImage"), System.Drawing.Image)
        Me.cmdOK.PressedImage = CType(resources.GetObject("cmdOK.PressedImage"), System.Drawing.Image)
        Me.cmdOK.ShowFocusRect = False
        Me.cmdOK.Size = New System.Drawing.Size(88, 32)
        Me.cmdOK.SizeMode = VbPowerPack.ImageButtonSizeMode.Normal
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Close"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSaveToFile
        '
        Me.cmdSaveToFile.BackColor = System.Drawing.Color.Transparent
        Me.cmdSaveToFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSaveToFile.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSaveToFile.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveToFile.ForeColor = System.Drawing.Color.Black
        Me.cmdSaveToFile.HoverImage = CType(resources.GetObject("cmdSaveToFile.HoverImage"), System.Drawing.Image)
        Me.cmdSaveToFile.Location = New System.Drawing.Point(216, 320)
        Me.cmdSaveToFile.Name = "cmdSaveToFile"
        Me.cmdSaveToFile.NormalImage = CType(resources.GetObject("cmdSaveToFile.NormalImage"), System.Drawing.Image)
        Me.cmdSaveToFile.PressedImage = CType(resources.GetObject("cmdSaveToFile.PressedImage"), System.Drawing.Image)
        Me.cmdSaveToFile.ShowFocusRect = False
        Me.cmdSaveToFile.Size = New System.Drawing.Size(88, 32)
        Me.cmdSaveToFile.SizeMode = VbPowerPack.ImageButtonSizeMode.Normal
        Me.cmdSaveToFile.TabIndex = 1
        Me.cmdSaveToFile.Text = "Save Error"
        Me.cmdSaveToFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSendMail
        '
        Me.cmdSendMail.BackColor = System.Drawing.Color.Transparent
        Me.cmdSendMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSendMail.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSendMail.Enabled = False
        Me.cmdSendMail.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendMail.ForeColor = System.Drawing.Color.Black
        Me.cmdSendMail.HoverImage = CType(resources.GetObject("cmdSendMail.HoverImage"), System.Drawing.Image)
        Me.cmdSendMail.Location = New System.Drawing.Point(112, 320)
        Me.cmdSendMail.Name = "cmdSendMail"
        Me.cmdSendMail.NormalImage = CType(resources.GetObject("cmdSendMail.NormalImage"), System.Drawing.Image)
        Me.cmdSendMail.PressedImage = CType(resources.GetObject("cmdSendMail.PressedImage"), System.Drawing.Image)
        Me.cmdSendMail.ShowFocusRect = False
        Me.cmdSendMail.Size = New System.Drawing.Size(88, 32)
        Me.cmdSendMail.SizeMode = VbPowerPack.ImageButtonSizeMode.Normal
        Me.cmdSendMail.TabIndex = 1
        Me.cmdSendMail.Text = "Send Error"
        Me.cmdSendMail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(8, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Source"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(8, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Decription"
        '
        'tbxErrDetailDesc
        '
        Me.tbxErrDetailDesc.BackColor = System.Drawing.SystemColors.Control
        Me.tbxErrDetailDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxErrDetailDesc.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxErrDetailDesc.ForeColor = System.Drawing.Color.Black
        Me.tbxErrDetailDesc.Location = New System.Drawing.Point(88, 192)
        Me.tbxErrDetailDesc.Multiline = True
        Me.tbxErrDetailDesc.Name = "tbxErrDetailDesc"
        Me.tbxErrDetailDesc.ReadOnly = True
        Me.tbxErrDetailDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxErrDetailDesc.Size = New System.Drawing.Size(328, 56)
        Me.tbxErrDetailDesc.TabIndex = 13
        Me.tbxErrDetailDesc.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Date/Time"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxErrDate
        '
        Me.tbxErrDate.BackColor = System.Drawing.SystemColors.Control
        Me.tbxErrDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxErrDate.Location = New System.Drawing.Point(88, 80)
        Me.tbxErrDate.Name = "tbxErrDate"
        Me.tbxErrDate.ReadOnly = True
        Me.tbxErrDate.Size = New System.Drawing.Size(168, 20)
        Me.tbxErrDate.TabIndex = 15
        Me.tbxErrDate.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(8, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 32)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Comment"
        '
        'tbxComment
        '
        Me.tbxComment.BackColor = System.Drawing.Color.White
        Me.tbxComment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxComment.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxComment.ForeColor = System.Drawing.Color.Black
        Me.tbxComment.Location = New System.Drawing.Point(88, 256)
        Me.tbxComment.Multiline = True
        Me.tbxComment.Name = "tbxComment"
        Me.tbxComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxComment.Size = New System.Drawing.Size(328, 48)
        Me.tbxComment.TabIndex = 13
        Me.tbxComment.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(104, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(224, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'frmApplicationError
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(416, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationError"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky Error"
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdOK As VbPowerPack.ImageButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSaveToFile As VbPowerPack.ImageButton
    Friend WithEvents cmdSendMail As VbPowerPack.ImageButton
    Friend WithEvents tbxOperation As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxErrDesc As System.Windows.Forms.TextBox
    Friend WithEvents tbxErrDetailDesc As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxErrDate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxComment As System.Windows.Forms.TextBox
End Class
