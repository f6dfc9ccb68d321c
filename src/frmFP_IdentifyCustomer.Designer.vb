<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFP_IdentifyCustomer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents AxGrFingerXCtrl1 As AxGrFingerXLib.AxGrFingerXCtrl
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents LogList As System.Windows.Forms.ListBox
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdRegisterPrint As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lblInstruction As System.Windows.Forms.Label
    Friend WithEvents imgAnimation As NETXP.Components.ImageStore
    Friend WithEvents picFingerprint As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSerchEngine As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents imgNoDevice As NETXP.Components.ImageStore
    Friend WithEvents cmdsep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFP_IdentifyCustomer))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.AxGrFingerXCtrl1 = New AxGrFingerXLib.AxGrFingerXCtrl
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRegisterPrint = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSerchEngine = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdsep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.picFingerprint = New System.Windows.Forms.PictureBox
        Me.lblInstruction = New System.Windows.Forms.Label
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.LogList = New System.Windows.Forms.ListBox
        Me.imgAnimation = New NETXP.Components.ImageStore(Me.components)
        Me.imgNoDevice = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        CType(Me.AxGrFingerXCtrl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.Controls.Add(Me.AxGrFingerXCtrl1)
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdRegisterPrint, Me.cmdSep2, Me.cmdSerchEngine, Me.cmdsep3})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(338, 39)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'AxGrFingerXCtrl1
        '
        Me.AxGrFingerXCtrl1.ContainingControl = Me
        Me.AxGrFingerXCtrl1.Enabled = True
        Me.AxGrFingerXCtrl1.Location = New System.Drawing.Point(488, 8)
        Me.AxGrFingerXCtrl1.Name = "AxGrFingerXCtrl1"
        Me.AxGrFingerXCtrl1.OcxState = CType(resources.GetObject("AxGrFingerXCtrl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGrFingerXCtrl1.Size = New System.Drawing.Size(32, 32)
        Me.AxGrFingerXCtrl1.TabIndex = 0
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdRegisterPrint
        '
        Me.cmdRegisterPrint.PadHorizontal = 10
        Me.cmdRegisterPrint.ShowText = True
        Me.cmdRegisterPrint.Text = "Register Print"
        '
        'cmdSerchEngine
        '
        Me.cmdSerchEngine.Image = CType(resources.GetObject("cmdSerchEngine.Image"), System.Drawing.Image)
        Me.cmdSerchEngine.PadHorizontal = 10
        Me.cmdSerchEngine.ShowText = True
        Me.cmdSerchEngine.Text = "Search Engine"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picFingerprint)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 48)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(320, 280)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Fingerprint"
        '
        'picFingerprint
        '
        Me.picFingerprint.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picFingerprint.BackColor = System.Drawing.Color.White
        Me.picFingerprint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFingerprint.Image = CType(resources.GetObject("picFingerprint.Image"), System.Drawing.Image)
        Me.picFingerprint.Location = New System.Drawing.Point(8, 24)
        Me.picFingerprint.Name = "picFingerprint"
        Me.picFingerprint.Size = New System.Drawing.Size(304, 248)
        Me.picFingerprint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFingerprint.TabIndex = 2
        Me.picFingerprint.TabStop = False
        '
        'lblInstruction
        '
        Me.lblInstruction.BackColor = System.Drawing.Color.Transparent
        Me.lblInstruction.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Location = New System.Drawing.Point(8, 8)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(320, 40)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Text = "Please place your right index finger on the reader"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.LogList)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.lblInstruction)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(338, 337)
        Me.BlendPanel1.TabIndex = 3
        '
        'LogList
        '
        Me.LogList.ItemHeight = 16
        Me.LogList.Location = New System.Drawing.Point(424, 24)
        Me.LogList.Name = "LogList"
        Me.LogList.ScrollAlwaysVisible = True
        Me.LogList.Size = New System.Drawing.Size(160, 36)
        Me.LogList.TabIndex = 8
        '
        'imgAnimation
        '
        Me.imgAnimation.Image = CType(resources.GetObject("imgAnimation.Image"), System.Drawing.Image)
        '
        'imgNoDevice
        '
        Me.imgNoDevice.Image = CType(resources.GetObject("imgNoDevice.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmFP_IdentifyCustomer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(338, 376)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_NewRental.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFP_IdentifyCustomer"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Identification"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        CType(Me.AxGrFingerXCtrl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
