<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMySahedForm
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
    Friend WithEvents cmdHelp As NETXP.Controls.XPButton
    Friend WithEvents cmdExit As NETXP.Controls.XPButton
    Friend WithEvents cmdConfigureStore As NETXP.Controls.XPButton
    Friend WithEvents cmdLogin As NETXP.Controls.XPButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMySahedForm))
        Me.cmdHelp = New NETXP.Controls.XPButton
        Me.cmdExit = New NETXP.Controls.XPButton
        Me.cmdConfigureStore = New NETXP.Controls.XPButton
        Me.cmdLogin = New NETXP.Controls.XPButton
        Me.SuspendLayout()
        '
        'cmdHelp
        '
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelp.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdHelp.Location = New System.Drawing.Point(24, 320)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(72, 72)
        Me.cmdHelp.TabIndex = 7
        Me.cmdHelp.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmdExit
        '
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdExit.Location = New System.Drawing.Point(24, 400)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(72, 72)
        Me.cmdExit.TabIndex = 8
        '
        'cmdConfigureStore
        '
        Me.cmdConfigureStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdConfigureStore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConfigureStore.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfigureStore.Image = CType(resources.GetObject("cmdConfigureStore.Image"), System.Drawing.Image)
        Me.cmdConfigureStore.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdConfigureStore.Location = New System.Drawing.Point(24, 232)
        Me.cmdConfigureStore.Name = "cmdConfigureStore"
        Me.cmdConfigureStore.Size = New System.Drawing.Size(72, 80)
        Me.cmdConfigureStore.TabIndex = 6
        '
        'cmdLogin
        '
        Me.cmdLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLogin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLogin.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogin.Image = CType(resources.GetObject("cmdLogin.Image"), System.Drawing.Image)
        Me.cmdLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdLogin.Location = New System.Drawing.Point(24, 152)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(72, 72)
        Me.cmdLogin.TabIndex = 5
        '
        'frmMySahedForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(272, 504)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdConfigureStore)
        Me.Controls.Add(Me.cmdLogin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMySahedForm"
        Me.ShowInTaskbar = False
        Me.Text = "frmMySahedForm"
        Me.ResumeLayout(False)

    End Sub

End Class
