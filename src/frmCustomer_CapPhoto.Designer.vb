<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_CapPhoto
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

    Friend WithEvents commandBarDockLeft As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents commandBarDockRight As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents commandBarDockTop As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents commandBarDockBottom As NETXP.Controls.Bars.CommandBarDock
    Friend WithEvents picCapture As System.Windows.Forms.PictureBox
    Friend WithEvents sfdImage As System.Windows.Forms.SaveFileDialog
    Private WithEvents CommandBarMan As NETXP.Controls.Bars.CommandBarManager
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCapture As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdReTake As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarButtonItem1 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdbarFormat As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBar2 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmbDevice As NETXP.Controls.Bars.CommandBarComboItem
    Friend WithEvents CommandBarLabelItem1 As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents Jpeg As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents bmp As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Giff As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomer_CapPhoto))
        Me.CommandBarMan = New NETXP.Controls.Bars.CommandBarManager
        Me.commandBarDockBottom = New NETXP.Controls.Bars.CommandBarDock
        Me.commandBarDockLeft = New NETXP.Controls.Bars.CommandBarDock
        Me.commandBarDockRight = New NETXP.Controls.Bars.CommandBarDock
        Me.commandBarDockTop = New NETXP.Controls.Bars.CommandBarDock
        Me.picCapture = New System.Windows.Forms.PictureBox
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdCapture = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdReTake = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.CommandBarButtonItem1 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdbarFormat = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.Jpeg = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.bmp = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.Giff = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBar2 = New NETXP.Controls.Bars.CommandBar
        Me.CommandBarLabelItem1 = New NETXP.Controls.Bars.CommandBarLabelItem
        Me.cmbDevice = New NETXP.Controls.Bars.CommandBarComboItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBarMan
        '
        Me.CommandBarMan.BottomDock = Me.commandBarDockBottom
        Me.CommandBarMan.Form = Me
        Me.CommandBarMan.LeftDock = Me.commandBarDockLeft
        Me.CommandBarMan.RightDock = Me.commandBarDockRight
        Me.CommandBarMan.TopDock = Me.commandBarDockTop
        '
        'commandBarDockBottom
        '
        Me.commandBarDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.commandBarDockBottom.Location = New System.Drawing.Point(0, 344)
        Me.commandBarDockBottom.Manager = Me.CommandBarMan
        Me.commandBarDockBottom.Name = "commandBarDockBottom"
        Me.commandBarDockBottom.Size = New System.Drawing.Size(306, 0)
        Me.commandBarDockBottom.TabIndex = 3
        Me.commandBarDockBottom.Text = "CommandBarDock"
        '
        'commandBarDockLeft
        '
        Me.commandBarDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.commandBarDockLeft.Location = New System.Drawing.Point(0, 39)
        Me.commandBarDockLeft.Manager = Me.CommandBarMan
        Me.commandBarDockLeft.Name = "commandBarDockLeft"
        Me.commandBarDockLeft.Size = New System.Drawing.Size(0, 305)
        Me.commandBarDockLeft.TabIndex = 0
        Me.commandBarDockLeft.Text = "CommandBarDock"
        '
        'commandBarDockRight
        '
        Me.commandBarDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.commandBarDockRight.Location = New System.Drawing.Point(306, 39)
        Me.commandBarDockRight.Manager = Me.CommandBarMan
        Me.commandBarDockRight.Name = "commandBarDockRight"
        Me.commandBarDockRight.Size = New System.Drawing.Size(0, 305)
        Me.commandBarDockRight.TabIndex = 1
        Me.commandBarDockRight.Text = "CommandBarDock"
        '
        'commandBarDockTop
        '
        Me.commandBarDockTop.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.commandBarDockTop.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commandBarDockTop.Location = New System.Drawing.Point(0, 344)
        Me.commandBarDockTop.Manager = Me.CommandBarMan
        Me.commandBarDockTop.Name = "commandBarDockTop"
        Me.commandBarDockTop.Size = New System.Drawing.Size(306, 0)
        Me.commandBarDockTop.TabIndex = 2
        Me.commandBarDockTop.Text = "Tool Bar"
        '
        'picCapture
        '
        Me.picCapture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.picCapture.BackColor = System.Drawing.Color.White
        Me.picCapture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCapture.Image = CType(resources.GetObject("picCapture.Image"), System.Drawing.Image)
        Me.picCapture.Location = New System.Drawing.Point(0, 76)
        Me.picCapture.Name = "picCapture"
        Me.picCapture.Size = New System.Drawing.Size(304, 268)
        Me.picCapture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCapture.TabIndex = 4
        Me.picCapture.TabStop = False
        '
        'sfdImage
        '
        Me.sfdImage.FileName = "Webcam1"
        Me.sfdImage.Filter = "Jpeg|*.Jpg"
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 9875
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdCapture, Me.CommandBarSeparatorItem2, Me.cmdReTake, Me.CommandBarSeparatorItem3, Me.CommandBarButtonItem1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(306, 39)
        Me.CommandBar1.TabIndex = 5
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdCapture
        '
        Me.cmdCapture.Enabled = False
        Me.cmdCapture.Image = CType(resources.GetObject("cmdCapture.Image"), System.Drawing.Image)
        Me.cmdCapture.PadHorizontal = 10
        Me.cmdCapture.ShowText = True
        Me.cmdCapture.Text = "Capture"
        '
        'cmdReTake
        '
        Me.cmdReTake.Enabled = False
        Me.cmdReTake.Image = CType(resources.GetObject("cmdReTake.Image"), System.Drawing.Image)
        Me.cmdReTake.ShowText = True
        Me.cmdReTake.Text = "Re-Take Photo"
        '
        'CommandBarButtonItem1
        '
        Me.CommandBarButtonItem1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdbarFormat})
        Me.CommandBarButtonItem1.ShowText = True
        Me.CommandBarButtonItem1.Style = NETXP.Controls.Bars.ButtonItemStyle.DropDown
        Me.CommandBarButtonItem1.Text = "Device Settings"
        Me.CommandBarButtonItem1.Visible = False
        '
        'cmdbarFormat
        '
        Me.cmdbarFormat.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.Jpeg, Me.bmp, Me.Giff})
        Me.cmdbarFormat.ShowText = True
        Me.cmdbarFormat.Style = NETXP.Controls.Bars.ButtonItemStyle.DropDown
        Me.cmdbarFormat.Text = "Output Format"
        '
        'Jpeg
        '
        Me.Jpeg.Image = CType(resources.GetObject("Jpeg.Image"), System.Drawing.Image)
        Me.Jpeg.ShowText = True
        Me.Jpeg.Text = "Jpeg"
        '
        'bmp
        '
        Me.bmp.Image = CType(resources.GetObject("bmp.Image"), System.Drawing.Image)
        Me.bmp.ShowText = True
        Me.bmp.Text = "bmp"
        '
        'Giff
        '
        Me.Giff.Image = CType(resources.GetObject("Giff.Image"), System.Drawing.Image)
        Me.Giff.ShowText = True
        Me.Giff.Text = "Giff"
        '
        'CommandBar2
        '
        Me.CommandBar2.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar2.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar2.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar2.ID = 16152
        Me.CommandBar2.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.CommandBarLabelItem1, Me.cmbDevice})
        Me.CommandBar2.Location = New System.Drawing.Point(0, 39)
        Me.CommandBar2.Margins.Bottom = 1
        Me.CommandBar2.Margins.Left = 1
        Me.CommandBar2.Margins.Right = 1
        Me.CommandBar2.Margins.Top = 1
        Me.CommandBar2.Name = "CommandBar2"
        Me.CommandBar2.Size = New System.Drawing.Size(306, 35)
        Me.CommandBar2.TabIndex = 8
        Me.CommandBar2.TabStop = False
        Me.CommandBar2.Text = "CommandBar2"
        '
        'CommandBarLabelItem1
        '
        Me.CommandBarLabelItem1.Text = "Device"
        '
        'cmbDevice
        '
        Me.cmbDevice.ComboText = ""
        Me.cmbDevice.Text = Nothing
        Me.cmbDevice.Width = 250
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomer_CapPhoto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(306, 344)
        Me.Controls.Add(Me.CommandBar2)
        Me.Controls.Add(Me.commandBarDockLeft)
        Me.Controls.Add(Me.commandBarDockRight)
        Me.Controls.Add(Me.commandBarDockTop)
        Me.Controls.Add(Me.commandBarDockBottom)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.picCapture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Webcam_Setup.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_CapPhoto"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Capture Customer Photo"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
