<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMainPage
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents picVJBanner As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMainPage))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.picVJBanner = New System.Windows.Forms.PictureBox
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.picVJBanner)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(874, 632)
        Me.BlendPanel1.TabIndex = 3
        '
        'picVJBanner
        '
        Me.picVJBanner.BackColor = System.Drawing.Color.Transparent
        Me.picVJBanner.Image = CType(resources.GetObject("picVJBanner.Image"), System.Drawing.Image)
        Me.picVJBanner.Location = New System.Drawing.Point(720, 8)
        Me.picVJBanner.Name = "picVJBanner"
        Me.picVJBanner.Size = New System.Drawing.Size(144, 40)
        Me.picVJBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVJBanner.TabIndex = 11
        Me.picVJBanner.TabStop = False
        '
        'frmMainPage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(874, 632)
        Me.Controls.Add(Me.BlendPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainPage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Page"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
