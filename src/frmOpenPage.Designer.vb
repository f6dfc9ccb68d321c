Partial Class frmOpenPage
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

    Friend WithEvents tmrAnimation As System.Windows.Forms.Timer
    Friend WithEvents tmrAnim_Button4 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmdLogin As VbPowerPack.ImageButton
    Friend WithEvents cmdConfigureStore As VbPowerPack.ImageButton
    Friend WithEvents cmdHelp As VbPowerPack.ImageButton
    Friend WithEvents cmdExit As VbPowerPack.ImageButton
    Friend WithEvents picVideo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenPage))
        Me.tmrAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrAnim_Button4 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdLogin = New VbPowerPack.ImageButton()
        Me.cmdConfigureStore = New VbPowerPack.ImageButton()
        Me.cmdHelp = New VbPowerPack.ImageButton()
        Me.cmdExit = New VbPowerPack.ImageButton()
        Me.picVideo = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrAnimation
        '
        Me.tmrAnimation.Interval = 500
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tmrAnim_Button4
        '
        Me.tmrAnim_Button4.Interval = 5
        '
        'cmdLogin
        '
        Me.cmdLogin.BackColor = System.Drawing.Color.Transparent
        Me.cmdLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLogin.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdLogin.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogin.ForeColor = System.Drawing.Color.White
        Me.cmdLogin.Location = New System.Drawing.Point(8, 8)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.NormalImage = CType(resources.GetObject("cmdLogin.NormalImage"), System.Drawing.Image)
        Me.cmdLogin.ShowFocusRect = False
        Me.cmdLogin.Size = New System.Drawing.Size(120, 120)
        Me.cmdLogin.SizeMode = VbPowerPack.ImageButtonSizeMode.Autosize
        Me.cmdLogin.TabIndex = 5
        Me.cmdLogin.Text = "Login"
        Me.cmdLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdConfigureStore
        '
        Me.cmdConfigureStore.BackColor = System.Drawing.Color.Transparent
        Me.cmdConfigureStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdConfigureStore.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdConfigureStore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfigureStore.ForeColor = System.Drawing.Color.White
        Me.cmdConfigureStore.Location = New System.Drawing.Point(136, 8)
        Me.cmdConfigureStore.Name = "cmdConfigureStore"
        Me.cmdConfigureStore.NormalImage = CType(resources.GetObject("cmdConfigureStore.NormalImage"), System.Drawing.Image)
        Me.cmdConfigureStore.ShowFocusRect = False
        Me.cmdConfigureStore.Size = New System.Drawing.Size(128, 128)
        Me.cmdConfigureStore.SizeMode = VbPowerPack.ImageButtonSizeMode.Autosize
        Me.cmdConfigureStore.TabIndex = 5
        Me.cmdConfigureStore.Text = "Settings"
        Me.cmdConfigureStore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdHelp.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdHelp.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.White
        Me.cmdHelp.Location = New System.Drawing.Point(264, 0)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.NormalImage = CType(resources.GetObject("cmdHelp.NormalImage"), System.Drawing.Image)
        Me.cmdHelp.ShowFocusRect = False
        Me.cmdHelp.Size = New System.Drawing.Size(112, 128)
        Me.cmdHelp.SizeMode = VbPowerPack.ImageButtonSizeMode.Autosize
        Me.cmdHelp.TabIndex = 5
        Me.cmdHelp.Text = "Help"
        Me.cmdHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdExit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(384, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.NormalImage = CType(resources.GetObject("cmdExit.NormalImage"), System.Drawing.Image)
        Me.cmdExit.ShowFocusRect = False
        Me.cmdExit.Size = New System.Drawing.Size(112, 112)
        Me.cmdExit.SizeMode = VbPowerPack.ImageButtonSizeMode.Autosize
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picVideo
        '
        Me.picVideo.Dock = System.Windows.Forms.DockStyle.Top
        Me.picVideo.Image = CType(resources.GetObject("picVideo.Image"), System.Drawing.Image)
        Me.picVideo.Location = New System.Drawing.Point(0, 0)
        Me.picVideo.Name = "picVideo"
        Me.picVideo.Size = New System.Drawing.Size(496, 288)
        Me.picVideo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVideo.TabIndex = 9
        Me.picVideo.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmdLogin)
        Me.Panel1.Controls.Add(Me.cmdHelp)
        Me.Panel1.Controls.Add(Me.cmdConfigureStore)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Location = New System.Drawing.Point(0, 288)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 136)
        Me.Panel1.TabIndex = 10
        '
        'frmOpenPage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(496, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picVideo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpenPage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
