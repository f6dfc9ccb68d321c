Partial Class frmProductValidity_Demo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDaysLeft As System.Windows.Forms.Label
    Friend WithEvents pgbarDays As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdOK As VbPowerPack.ImageButton
    Friend WithEvents picVJ As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProductValidity_Demo))
        Me.lblDaysLeft = New System.Windows.Forms.Label
        Me.pgbarDays = New System.Windows.Forms.ProgressBar
        Me.cmdOK = New VbPowerPack.ImageButton
        Me.picVJ = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'lblDaysLeft
        '
        Me.lblDaysLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblDaysLeft.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysLeft.ForeColor = System.Drawing.Color.White
        Me.lblDaysLeft.Location = New System.Drawing.Point(16, 88)
        Me.lblDaysLeft.Name = "lblDaysLeft"
        Me.lblDaysLeft.Size = New System.Drawing.Size(400, 56)
        Me.lblDaysLeft.TabIndex = 0
        Me.lblDaysLeft.Tag = ""
        Me.lblDaysLeft.Text = "You have xx day(s) until this product expires!"
        Me.lblDaysLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgbarDays
        '
        Me.pgbarDays.Location = New System.Drawing.Point(56, 152)
        Me.pgbarDays.Name = "pgbarDays"
        Me.pgbarDays.Size = New System.Drawing.Size(320, 23)
        Me.pgbarDays.Step = 1
        Me.pgbarDays.TabIndex = 1
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Transparent
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.DisabledImage = CType(resources.GetObject("cmdOK.DisabledImage"), System.Drawing.Image)
        Me.cmdOK.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.Black
        Me.cmdOK.HoverImage = CType(resources.GetObject("cmdOK.HoverImage"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(152, 184)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.NormalImage = CType(resources.GetObject("cmdOK.NormalImage"), System.Drawing.Image)
        Me.cmdOK.PressedImage = CType(resources.GetObject("cmdOK.PressedImage"), System.Drawing.Image)
        Me.cmdOK.Size = New System.Drawing.Size(104, 40)
        Me.cmdOK.SizeMode = VbPowerPack.ImageButtonSizeMode.StretchImage
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Text = "OK"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picVJ
        '
        Me.picVJ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picVJ.BackColor = System.Drawing.Color.Transparent
        Me.picVJ.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picVJ.Image = CType(resources.GetObject("picVJ.Image"), System.Drawing.Image)
        Me.picVJ.Location = New System.Drawing.Point(64, 16)
        Me.picVJ.Name = "picVJ"
        Me.picVJ.Size = New System.Drawing.Size(304, 72)
        Me.picVJ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVJ.TabIndex = 13
        Me.picVJ.TabStop = False
        '
        'frmProductValidity_Demo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(432, 238)
        Me.ControlBox = False
        Me.Controls.Add(Me.picVJ)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.pgbarDays)
        Me.Controls.Add(Me.lblDaysLeft)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProductValidity_Demo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
