Partial Public Class frmProgressStatus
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

    Friend WithEvents StatusBar1 As NETXP.Controls.Bars.StatusBar
    Public WithEvents pgbarStatus As NETXP.Controls.Bars.ProgressPanel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents lblStatus As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProgressStatus))
		Me.StatusBar1 = New NETXP.Controls.Bars.StatusBar
		Me.pgbarStatus = New NETXP.Controls.Bars.ProgressPanel
		Me.BlendPanel1 = New VbPowerPack.BlendPanel
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.lblStatus = New System.Windows.Forms.Label
		CType(Me.pgbarStatus, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BlendPanel1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'StatusBar1
		'
		Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.None
		Me.StatusBar1.Location = New System.Drawing.Point(8, 8)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.pgbarStatus})
		Me.StatusBar1.ShowPanels = True
		Me.StatusBar1.ShowSizeGrip = False
		Me.StatusBar1.Size = New System.Drawing.Size(296, 48)
		Me.StatusBar1.TabIndex = 0
		Me.StatusBar1.Text = "StatusBar1"
		'
		'pgbarStatus
		'
		Me.pgbarStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.pgbarStatus.Icon = CType(resources.GetObject("pgbarStatus.Icon"), System.Drawing.Icon)
		Me.pgbarStatus.Maximum = 100
		Me.pgbarStatus.Minimum = 1
		Me.pgbarStatus.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
		Me.pgbarStatus.Value = 0
		Me.pgbarStatus.Width = 296
		'
		'BlendPanel1
		'
		Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
		Me.BlendPanel1.Controls.Add(Me.Panel1)
		Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
		Me.BlendPanel1.Name = "BlendPanel1"
		Me.BlendPanel1.Size = New System.Drawing.Size(328, 112)
		Me.BlendPanel1.TabIndex = 1
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.StatusBar1)
		Me.Panel1.Controls.Add(Me.lblStatus)
		Me.Panel1.Location = New System.Drawing.Point(8, 8)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(312, 96)
		Me.Panel1.TabIndex = 1
		'
		'lblStatus
		'
		Me.lblStatus.BackColor = System.Drawing.Color.Transparent
		Me.lblStatus.Font = New System.Drawing.Font("James Fajardo", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatus.Location = New System.Drawing.Point(112, 64)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(80, 23)
		Me.lblStatus.TabIndex = 2
		Me.lblStatus.Text = "100%"
		Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'frmProgressStatus
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(336, 120)
		Me.Controls.Add(Me.BlendPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmProgressStatus"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TopMost = True
		CType(Me.pgbarStatus, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BlendPanel1.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
