Option Strict Off
Option Explicit On
Partial Public Class frmSecurity_SelectUser2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lstviewUsers As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdOK As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents ImgLst_Users As System.Windows.Forms.ImageList
    Friend WithEvents ImgVJUser As NETXP.Components.ImageStore
    Friend WithEvents imgNoUser As NETXP.Components.ImageStore
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSecurity_SelectUser2))
        Me.lstviewUsers = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ImgLst_Users = New System.Windows.Forms.ImageList(Me.components)
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdOK = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.ImgVJUser = New NETXP.Components.ImageStore(Me.components)
        Me.imgNoUser = New NETXP.Components.ImageStore(Me.components)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstviewUsers
        '
        Me.lstviewUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstviewUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstviewUsers.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewUsers.GridLines = True
        Me.lstviewUsers.LargeImageList = Me.ImgLst_Users
        Me.lstviewUsers.Location = New System.Drawing.Point(0, 39)
        Me.lstviewUsers.MultiSelect = False
        Me.lstviewUsers.Name = "lstviewUsers"
        Me.lstviewUsers.Size = New System.Drawing.Size(590, 341)
        Me.lstviewUsers.SmallImageList = Me.ImgLst_Users
        Me.lstviewUsers.StateImageList = Me.ImgLst_Users
        Me.lstviewUsers.TabIndex = 2
        '
        'ImgLst_Users
        '
        Me.ImgLst_Users.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgLst_Users.ImageSize = New System.Drawing.Size(100, 100)
        Me.ImgLst_Users.TransparentColor = System.Drawing.Color.Transparent
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 4725
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem2, Me.cmdOK, Me.CommandBarSeparatorItem1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(590, 39)
        Me.CommandBar1.TabIndex = 5
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.PadHorizontal = 10
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.PadHorizontal = 25
        Me.cmdOK.ShowText = True
        Me.cmdOK.Text = "OK"
        '
        'ImgVJUser
        '
        Me.ImgVJUser.Image = CType(resources.GetObject("ImgVJUser.Image"), System.Drawing.Image)
        '
        'imgNoUser
        '
        Me.imgNoUser.Image = CType(resources.GetObject("imgNoUser.Image"), System.Drawing.Image)
        '
        'frmSecurity_SelectUser2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(590, 380)
        Me.Controls.Add(Me.lstviewUsers)
        Me.Controls.Add(Me.CommandBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSecurity_SelectUser2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select User"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
