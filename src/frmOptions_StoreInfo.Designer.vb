<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_StoreInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents tbxAddress As System.Windows.Forms.TextBox
    Friend WithEvents tbxContactPsn As System.Windows.Forms.TextBox
    Friend WithEvents tbxOffice As System.Windows.Forms.TextBox
    Friend WithEvents tbxCell As System.Windows.Forms.TextBox
    Friend WithEvents tbxFax As System.Windows.Forms.TextBox
    Friend WithEvents tbxEMail As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdAddLogo As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Protected Friend WithEvents grpStoreInfo As NETXP.Controls.XPGroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_StoreInfo))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddLogo = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpStoreInfo = New NETXP.Controls.XPGroupBox
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxAddress = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxContactPsn = New System.Windows.Forms.TextBox
        Me.lblLogo = New System.Windows.Forms.Label
        Me.tbxOffice = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbxCell = New System.Windows.Forms.TextBox
        Me.tbxFax = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxEMail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlendPanel1, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        CType(Me.CommandBar1, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.CommandBar1, System.Windows.Forms.Control).Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdAddLogo})
        CType(Me.CommandBar1, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        CType(Me.CommandBar1, System.Windows.Forms.Control).Name = "CommandBar1"
        CType(Me.CommandBar1, System.Windows.Forms.Control).Size = New System.Drawing.Size(418, 39)
        CType(Me.CommandBar1, System.Windows.Forms.Control).TabIndex = 2
        CType(Me.CommandBar1, System.Windows.Forms.Control).TabStop = False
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
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdAddLogo
        '
        Me.cmdAddLogo.Image = CType(resources.GetObject("cmdAddLogo.Image"), System.Drawing.Image)
        Me.cmdAddLogo.PadHorizontal = 10
        Me.cmdAddLogo.ShowText = True
        Me.cmdAddLogo.Text = "Logo"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        CType(Me.BlendPanel1, System.Windows.Forms.Control).Controls.Add(Me.grpStoreInfo)
        CType(Me.BlendPanel1, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Fill
        CType(Me.BlendPanel1, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 39)
        CType(Me.BlendPanel1, System.Windows.Forms.Control).Name = "BlendPanel1"
        CType(Me.BlendPanel1, System.Windows.Forms.Control).Size = New System.Drawing.Size(418, 377)
        CType(Me.BlendPanel1, System.Windows.Forms.Control).TabIndex = 0
        '
        'grpStoreInfo
        '
        Me.grpStoreInfo.BackColor = System.Drawing.SystemColors.Control
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.picLogo)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxName)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label1)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label2)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxAddress)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label3)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxContactPsn)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.lblLogo)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxOffice)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label5)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label6)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxCell)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxFax)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label8)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.tbxEMail)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Controls.Add(Me.Label4)
        Me.grpStoreInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 8)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Name = "grpStoreInfo"
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).Size = New System.Drawing.Size(400, 360)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.grpStoreInfo, System.Windows.Forms.GroupBox).TabStop = False
        CType(Me.grpStoreInfo, System.Windows.Forms.GroupBox).Text = "Video Store Information"
        '
        'picLogo
        '
        CType(Me.picLogo, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.picLogo, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 256)
        CType(Me.picLogo, System.Windows.Forms.Control).Name = "picLogo"
        CType(Me.picLogo, System.Windows.Forms.Control).Size = New System.Drawing.Size(384, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 9
        Me.picLogo.TabStop = False
        '
        'tbxName
        '
        CType(Me.tbxName, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxName, System.Windows.Forms.Control).Location = New System.Drawing.Point(88, 24)
        CType(Me.tbxName, System.Windows.Forms.Control).Name = "tbxName"
        CType(Me.tbxName, System.Windows.Forms.Control).Size = New System.Drawing.Size(304, 20)
        CType(Me.tbxName, System.Windows.Forms.Control).TabIndex = 0
        Me.tbxName.Text = ""
        '
        'Label1
        '
        CType(Me.Label1, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label1, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label1, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 24)
        CType(Me.Label1, System.Windows.Forms.Control).Name = "Label1"
        CType(Me.Label1, System.Windows.Forms.Control).Size = New System.Drawing.Size(72, 23)
        CType(Me.Label1, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label1, System.Windows.Forms.Control).Text = "Store Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        CType(Me.Label2, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label2, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label2, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 56)
        CType(Me.Label2, System.Windows.Forms.Control).Name = "Label2"
        CType(Me.Label2, System.Windows.Forms.Control).Size = New System.Drawing.Size(72, 23)
        CType(Me.Label2, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label2, System.Windows.Forms.Control).Text = "Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxAddress
        '
        CType(Me.tbxAddress, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxAddress, System.Windows.Forms.Control).Location = New System.Drawing.Point(88, 56)
        Me.tbxAddress.Multiline = True
        CType(Me.tbxAddress, System.Windows.Forms.Control).Name = "tbxAddress"
        Me.tbxAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        CType(Me.tbxAddress, System.Windows.Forms.Control).Size = New System.Drawing.Size(304, 64)
        CType(Me.tbxAddress, System.Windows.Forms.Control).TabIndex = 1
        Me.tbxAddress.Text = ""
        '
        'Label3
        '
        CType(Me.Label3, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label3, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label3, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 128)
        CType(Me.Label3, System.Windows.Forms.Control).Name = "Label3"
        CType(Me.Label3, System.Windows.Forms.Control).Size = New System.Drawing.Size(72, 23)
        CType(Me.Label3, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label3, System.Windows.Forms.Control).Text = "Contact Person"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxContactPsn
        '
        CType(Me.tbxContactPsn, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxContactPsn, System.Windows.Forms.Control).Location = New System.Drawing.Point(88, 128)
        CType(Me.tbxContactPsn, System.Windows.Forms.Control).Name = "tbxContactPsn"
        CType(Me.tbxContactPsn, System.Windows.Forms.Control).Size = New System.Drawing.Size(304, 20)
        CType(Me.tbxContactPsn, System.Windows.Forms.Control).TabIndex = 2
        Me.tbxContactPsn.Text = ""
        '
        'lblLogo
        '
        CType(Me.lblLogo, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.lblLogo, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.lblLogo, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 328)
        CType(Me.lblLogo, System.Windows.Forms.Control).Name = "lblLogo"
        CType(Me.lblLogo, System.Windows.Forms.Control).Size = New System.Drawing.Size(384, 23)
        CType(Me.lblLogo, System.Windows.Forms.Control).TabIndex = 0
        Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxOffice
        '
        CType(Me.tbxOffice, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxOffice, System.Windows.Forms.Control).Location = New System.Drawing.Point(88, 224)
        CType(Me.tbxOffice, System.Windows.Forms.Control).Name = "tbxOffice"
        CType(Me.tbxOffice, System.Windows.Forms.Control).Size = New System.Drawing.Size(104, 20)
        CType(Me.tbxOffice, System.Windows.Forms.Control).TabIndex = 8
        Me.tbxOffice.Text = ""
        '
        'Label5
        '
        CType(Me.Label5, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label5, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label5, System.Windows.Forms.Control).Location = New System.Drawing.Point(208, 192)
        CType(Me.Label5, System.Windows.Forms.Control).Name = "Label5"
        CType(Me.Label5, System.Windows.Forms.Control).Size = New System.Drawing.Size(72, 23)
        CType(Me.Label5, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label5, System.Windows.Forms.Control).Text = "Cell Number"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        CType(Me.Label6, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label6, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label6, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 192)
        CType(Me.Label6, System.Windows.Forms.Control).Name = "Label6"
        CType(Me.Label6, System.Windows.Forms.Control).Size = New System.Drawing.Size(72, 23)
        CType(Me.Label6, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label6, System.Windows.Forms.Control).Text = "Fax Number"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCell
        '
        CType(Me.tbxCell, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxCell, System.Windows.Forms.Control).Location = New System.Drawing.Point(280, 192)
        CType(Me.tbxCell, System.Windows.Forms.Control).Name = "tbxCell"
        CType(Me.tbxCell, System.Windows.Forms.Control).Size = New System.Drawing.Size(112, 20)
        CType(Me.tbxCell, System.Windows.Forms.Control).TabIndex = 7
        Me.tbxCell.Text = ""
        '
        'tbxFax
        '
        CType(Me.tbxFax, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxFax, System.Windows.Forms.Control).Location = New System.Drawing.Point(88, 192)
        CType(Me.tbxFax, System.Windows.Forms.Control).Name = "tbxFax"
        CType(Me.tbxFax, System.Windows.Forms.Control).Size = New System.Drawing.Size(104, 20)
        CType(Me.tbxFax, System.Windows.Forms.Control).TabIndex = 6
        Me.tbxFax.Text = ""
        '
        'Label8
        '
        CType(Me.Label8, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label8, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label8, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 160)
        CType(Me.Label8, System.Windows.Forms.Control).Name = "Label8"
        CType(Me.Label8, System.Windows.Forms.Control).Size = New System.Drawing.Size(80, 24)
        CType(Me.Label8, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label8, System.Windows.Forms.Control).Text = "E-Mail Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxEMail
        '
        CType(Me.tbxEMail, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.tbxEMail, System.Windows.Forms.Control).Location = New System.Drawing.Point(88, 160)
        CType(Me.tbxEMail, System.Windows.Forms.Control).Name = "tbxEMail"
        CType(Me.tbxEMail, System.Windows.Forms.Control).Size = New System.Drawing.Size(304, 20)
        CType(Me.tbxEMail, System.Windows.Forms.Control).TabIndex = 3
        Me.tbxEMail.Text = ""
        '
        'Label4
        '
        CType(Me.Label4, System.Windows.Forms.Control).BackColor = System.Drawing.Color.Transparent
        CType(Me.Label4, System.Windows.Forms.Control).Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.Label4, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 224)
        CType(Me.Label4, System.Windows.Forms.Control).Name = "Label4"
        CType(Me.Label4, System.Windows.Forms.Control).Size = New System.Drawing.Size(80, 23)
        CType(Me.Label4, System.Windows.Forms.Control).TabIndex = 0
        CType(Me.Label4, System.Windows.Forms.Control).Text = "Store Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky\Photos\Covers"
        Me.OpenFileDialog1.Title = "Open Store Logo"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_StoreInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(418, 416)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_StoreInfo.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_StoreInfo"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Store Information"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlendPanel1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.grpStoreInfo, System.Windows.Forms.Control).ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
