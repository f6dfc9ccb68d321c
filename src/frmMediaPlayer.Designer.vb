<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMediaPlayer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BlendPanel4 As VbPowerPack.BlendPanel
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVJgiff As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitlePlaying As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pnlAnimation As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMediaPlayer))
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer
        Me.BlendPanel4 = New VbPowerPack.BlendPanel
        Me.lblTitlePlaying = New System.Windows.Forms.Label
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picVJgiff = New System.Windows.Forms.PictureBox
        Me.pnlAnimation = New System.Windows.Forms.Panel
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel4.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.pnlAnimation.SuspendLayout()
        Me.SuspendLayout()
        '
        'Player
        '
        Me.Player.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(0, 0)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(682, 464)
        Me.Player.TabIndex = 20
        '
        'BlendPanel4
        '
        Me.BlendPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlendPanel4.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.Black, System.Drawing.Color.Black)
        Me.BlendPanel4.Controls.Add(Me.lblTitlePlaying)
        Me.BlendPanel4.Location = New System.Drawing.Point(0, 416)
        Me.BlendPanel4.Name = "BlendPanel4"
        Me.BlendPanel4.Size = New System.Drawing.Size(688, 48)
        Me.BlendPanel4.TabIndex = 21
        '
        'lblTitlePlaying
        '
        Me.lblTitlePlaying.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitlePlaying.BackColor = System.Drawing.Color.Transparent
        Me.lblTitlePlaying.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlePlaying.ForeColor = System.Drawing.Color.White
        Me.lblTitlePlaying.Location = New System.Drawing.Point(16, 8)
        Me.lblTitlePlaying.Name = "lblTitlePlaying"
        Me.lblTitlePlaying.Size = New System.Drawing.Size(648, 32)
        Me.lblTitlePlaying.TabIndex = 0
        Me.lblTitlePlaying.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.Black, System.Drawing.Color.Black)
        Me.BlendPanel1.Controls.Add(Me.PictureBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(682, 48)
        Me.BlendPanel1.TabIndex = 22
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(576, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(104, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'picVJgiff
        '
        Me.picVJgiff.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.picVJgiff.BackColor = System.Drawing.Color.Black
        Me.picVJgiff.Image = CType(resources.GetObject("picVJgiff.Image"), System.Drawing.Image)
        Me.picVJgiff.Location = New System.Drawing.Point(104, 104)
        Me.picVJgiff.Name = "picVJgiff"
        Me.picVJgiff.Size = New System.Drawing.Size(496, 160)
        Me.picVJgiff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVJgiff.TabIndex = 23
        Me.picVJgiff.TabStop = False
        '
        'pnlAnimation
        '
        Me.pnlAnimation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlAnimation.BackColor = System.Drawing.Color.Black
        Me.pnlAnimation.Controls.Add(Me.picVJgiff)
        Me.pnlAnimation.Location = New System.Drawing.Point(0, 48)
        Me.pnlAnimation.Name = "pnlAnimation"
        Me.pnlAnimation.Size = New System.Drawing.Size(688, 368)
        Me.pnlAnimation.TabIndex = 24
        '
        'frmMediaPlayer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(682, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlAnimation)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.BlendPanel4)
        Me.Controls.Add(Me.Player)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMediaPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Video Junky Media Player"
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel4.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.pnlAnimation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
