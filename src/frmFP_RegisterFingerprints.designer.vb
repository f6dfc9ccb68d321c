Partial Class frmFP_RegisterFingerprints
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

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFP_RegisterFingerprints))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.AxGrFingerXCtrl1 = New AxGrFingerXLib.AxGrFingerXCtrl
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.picFingerprint = New System.Windows.Forms.PictureBox
        Me.lstviewPrints = New System.Windows.Forms.ListView
        Me.cntxtFingerprints = New System.Windows.Forms.ContextMenu
        Me.mnuDeletePrint = New System.Windows.Forms.MenuItem
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.lblInstruction = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSurname = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblIDNumber = New System.Windows.Forms.Label
        Me.lblCellNumber = New System.Windows.Forms.Label
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LogList = New System.Windows.Forms.ListBox
        Me.imgAnimation = New NETXP.Components.ImageStore(Me.components)
        Me.imgList_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNoDevice = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        CType(Me.AxGrFingerXCtrl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox1.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(498, 37)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'AxGrFingerXCtrl1
        '
        Me.AxGrFingerXCtrl1.ContainingControl = Me
        Me.AxGrFingerXCtrl1.Enabled = True
        Me.AxGrFingerXCtrl1.Location = New System.Drawing.Point(448, 0)
        Me.AxGrFingerXCtrl1.Name = "AxGrFingerXCtrl1"
        Me.AxGrFingerXCtrl1.OcxState = CType(resources.GetObject("AxGrFingerXCtrl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGrFingerXCtrl1.Size = New System.Drawing.Size(32, 32)
        Me.AxGrFingerXCtrl1.TabIndex = 2
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picFingerprint)
        Me.XpGroupBox1.Controls.Add(Me.lstviewPrints)
        Me.XpGroupBox1.Controls.Add(Me.lblInstruction)
        Me.XpGroupBox1.Controls.Add(Me.Label12)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 152)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(480, 224)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Fingerprint"
        '
        'picFingerprint
        '
        Me.picFingerprint.BackColor = System.Drawing.Color.White
        Me.picFingerprint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFingerprint.Image = CType(resources.GetObject("picFingerprint.Image"), System.Drawing.Image)
        Me.picFingerprint.Location = New System.Drawing.Point(8, 56)
        Me.picFingerprint.Name = "picFingerprint"
        Me.picFingerprint.Size = New System.Drawing.Size(232, 160)
        Me.picFingerprint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFingerprint.TabIndex = 2
        Me.picFingerprint.TabStop = False
        '
        'lstviewPrints
        '
        Me.lstviewPrints.ContextMenu = Me.cntxtFingerprints
        Me.lstviewPrints.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewPrints.LargeImageList = Me.imglist
        Me.lstviewPrints.Location = New System.Drawing.Point(248, 56)
        Me.lstviewPrints.Name = "lstviewPrints"
        Me.lstviewPrints.Size = New System.Drawing.Size(224, 160)
        Me.lstviewPrints.SmallImageList = Me.imglist
        Me.lstviewPrints.StateImageList = Me.imglist
        Me.lstviewPrints.TabIndex = 10
        '
        'cntxtFingerprints
        '
        Me.cntxtFingerprints.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDeletePrint})
        '
        'mnuDeletePrint
        '
        Me.mnuDeletePrint.Index = 0
        Me.mnuDeletePrint.Text = "Delete fingerprint"
        '
        'imglist
        '
        Me.imglist.ImageSize = New System.Drawing.Size(40, 60)
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblInstruction
        '
        Me.lblInstruction.BackColor = System.Drawing.Color.Transparent
        Me.lblInstruction.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Location = New System.Drawing.Point(8, 24)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(232, 32)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Text = "Please place your right index finger on the reader"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(256, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 23)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Registered fingerprints"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel1.Controls.Add(Me.LogList)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 37)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(498, 379)
        Me.BlendPanel1.TabIndex = 3
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.Label3)
        Me.XpGroupBox2.Controls.Add(Me.Label4)
        Me.XpGroupBox2.Controls.Add(Me.Label5)
        Me.XpGroupBox2.Controls.Add(Me.Label1)
        Me.XpGroupBox2.Controls.Add(Me.lblSurname)
        Me.XpGroupBox2.Controls.Add(Me.lblName)
        Me.XpGroupBox2.Controls.Add(Me.lblAddress)
        Me.XpGroupBox2.Controls.Add(Me.lblIDNumber)
        Me.XpGroupBox2.Controls.Add(Me.lblCellNumber)
        Me.XpGroupBox2.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox2.Controls.Add(Me.Label2)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.ForeColor = System.Drawing.Color.Black
        Me.XpGroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(480, 136)
        Me.XpGroupBox2.TabIndex = 9
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Customer"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(184, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ID Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Surname"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSurname
        '
        Me.lblSurname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurname.Location = New System.Drawing.Point(64, 56)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(112, 23)
        Me.lblSurname.TabIndex = 2
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(64, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(112, 23)
        Me.lblName.TabIndex = 1
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddress.Location = New System.Drawing.Point(64, 88)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(288, 40)
        Me.lblAddress.TabIndex = 2
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.Location = New System.Drawing.Point(256, 24)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(96, 23)
        Me.lblIDNumber.TabIndex = 1
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNumber
        '
        Me.lblCellNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNumber.Location = New System.Drawing.Point(256, 56)
        Me.lblCellNumber.Name = "lblCellNumber"
        Me.lblCellNumber.Size = New System.Drawing.Size(96, 23)
        Me.lblCellNumber.TabIndex = 1
        Me.lblCellNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(360, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(112, 104)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 0
        Me.picCustPhoto.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(184, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Cell Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LogList
        '
        Me.LogList.ItemHeight = 16
        Me.LogList.Location = New System.Drawing.Point(544, 8)
        Me.LogList.Name = "LogList"
        Me.LogList.ScrollAlwaysVisible = True
        Me.LogList.Size = New System.Drawing.Size(152, 84)
        Me.LogList.TabIndex = 8
        '
        'imgAnimation
        '
        Me.imgAnimation.Image = CType(resources.GetObject("imgAnimation.Image"), System.Drawing.Image)
        '
        'imgList_Icons
        '
        Me.imgList_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList_Icons.ImageStream = CType(resources.GetObject("imgList_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgNoDevice
        '
        Me.imgNoDevice.Image = CType(resources.GetObject("imgNoDevice.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmFP_RegisterFingerprints
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(498, 416)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Registering_Customers_Fingerprints.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFP_RegisterFingerprints"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register Fingerprints"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        CType(Me.AxGrFingerXCtrl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox1.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lblInstruction As System.Windows.Forms.Label
    Friend WithEvents imgAnimation As NETXP.Components.ImageStore
    Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Friend WithEvents picFingerprint As System.Windows.Forms.PictureBox
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents imgNoDevice As NETXP.Components.ImageStore
    Friend WithEvents lblCellNumber As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstviewPrints As System.Windows.Forms.ListView
    Friend WithEvents LogList As System.Windows.Forms.ListBox
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents cntxtFingerprints As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuDeletePrint As System.Windows.Forms.MenuItem
    Friend WithEvents AxGrFingerXCtrl1 As AxGrFingerXLib.AxGrFingerXCtrl
End Class
