Partial Class frmSplash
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

    Friend WithEvents picVideo As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSplash))
        Me.picVideo = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'picVideo
        '
        Me.picVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picVideo.Image = CType(resources.GetObject("picVideo.Image"), System.Drawing.Image)
        Me.picVideo.Location = New System.Drawing.Point(0, 0)
        Me.picVideo.Name = "picVideo"
        Me.picVideo.Size = New System.Drawing.Size(446, 278)
        Me.picVideo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVideo.TabIndex = 1
        Me.picVideo.TabStop = False
        '
        'frmSplash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(446, 278)
        Me.ControlBox = False
        Me.Controls.Add(Me.picVideo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
