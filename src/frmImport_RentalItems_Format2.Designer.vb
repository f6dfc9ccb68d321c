<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport_RentalItems_Format2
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
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents pgbarProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdImport As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents tbxErrors As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdViewReport As VbPowerPack.ImageButton
    Friend WithEvents imgDown As NETXP.Components.ImageStore
    Friend WithEvents imgUp As NETXP.Components.ImageStore
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImport_RentalItems_Format2))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdImport = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.lblProcess = New System.Windows.Forms.Label()
        Me.cmdViewReport = New VbPowerPack.ImageButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxErrors = New System.Windows.Forms.TextBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.pgbarProgress = New System.Windows.Forms.ProgressBar()
        Me.imgDown = New NETXP.Components.ImageStore(Me.components)
        Me.imgUp = New NETXP.Components.ImageStore(Me.components)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdImport, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(467, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdImport
        '
        Me.cmdImport.Image = CType(resources.GetObject("cmdImport.Image"), System.Drawing.Image)
        Me.cmdImport.PadHorizontal = 10
        Me.cmdImport.ShowText = True
        Me.cmdImport.Text = "Import"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.lblProcess)
        Me.BlendPanel1.Controls.Add(Me.cmdViewReport)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Controls.Add(Me.tbxErrors)
        Me.BlendPanel1.Controls.Add(Me.lblProgress)
        Me.BlendPanel1.Controls.Add(Me.pgbarProgress)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(467, 105)
        Me.BlendPanel1.TabIndex = 3
        '
        'lblProcess
        '
        Me.lblProcess.BackColor = System.Drawing.Color.Transparent
        Me.lblProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcess.ForeColor = System.Drawing.Color.White
        Me.lblProcess.Location = New System.Drawing.Point(8, 72)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(120, 23)
        Me.lblProcess.TabIndex = 6
        Me.lblProcess.Text = "0 of 200"
        Me.lblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProcess.Visible = False
        '
        'cmdViewReport
        '
        Me.cmdViewReport.BackColor = System.Drawing.Color.Transparent
        Me.cmdViewReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViewReport.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdViewReport.Location = New System.Drawing.Point(176, 64)
        Me.cmdViewReport.Name = "cmdViewReport"
        Me.cmdViewReport.NormalImage = CType(resources.GetObject("cmdViewReport.NormalImage"), System.Drawing.Image)
        Me.cmdViewReport.Size = New System.Drawing.Size(112, 32)
        Me.cmdViewReport.SizeMode = VbPowerPack.ImageButtonSizeMode.AutoSize
        Me.cmdViewReport.TabIndex = 4
        Me.cmdViewReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Report"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxErrors
        '
        Me.tbxErrors.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxErrors.Location = New System.Drawing.Point(8, 128)
        Me.tbxErrors.MaxLength = 3276700
        Me.tbxErrors.Multiline = True
        Me.tbxErrors.Name = "tbxErrors"
        Me.tbxErrors.ReadOnly = True
        Me.tbxErrors.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbxErrors.Size = New System.Drawing.Size(452, 224)
        Me.tbxErrors.TabIndex = 2
        Me.tbxErrors.Text = ""
        '
        'lblProgress
        '
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.ForeColor = System.Drawing.Color.White
        Me.lblProgress.Location = New System.Drawing.Point(10, 8)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(449, 23)
        Me.lblProgress.TabIndex = 1
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgbarProgress
        '
        Me.pgbarProgress.Location = New System.Drawing.Point(8, 33)
        Me.pgbarProgress.Name = "pgbarProgress"
        Me.pgbarProgress.Size = New System.Drawing.Size(452, 23)
        Me.pgbarProgress.TabIndex = 0
        '
        'imgDown
        '
        Me.imgDown.Image = CType(resources.GetObject("imgDown.Image"), System.Drawing.Image)
        '
        'imgUp
        '
        Me.imgUp.Image = CType(resources.GetObject("imgUp.Image"), System.Drawing.Image)
        '
        'frmImport_RentalItems_Format2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(467, 144)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport_RentalItems_Format2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Rental Items - Format 2"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
