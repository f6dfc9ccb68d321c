<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomers_AddAuthRenters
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomers_AddAuthRenters))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.CommandBarButtonItem1 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdAddNew = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdCapturePhoto = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdBrowse = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxSurname = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbPG = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxCellNo = New System.Windows.Forms.TextBox
        Me.picAuthRentPhoto = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lstviewAuth_Renters = New System.Windows.Forms.ListView
        Me.colmName = New System.Windows.Forms.ColumnHeader
        Me.colmSurname = New System.Windows.Forms.ColumnHeader
        Me.colmCell = New System.Windows.Forms.ColumnHeader
        Me.colmPG = New System.Windows.Forms.ColumnHeader
        Me.imgList_Customers = New System.Windows.Forms.ImageList(Me.components)
        Me.lblAccountHolder = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblRefNo = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdSave2 = New System.Windows.Forms.Button
        Me.cmdClose2 = New System.Windows.Forms.Button
        Me.imglist_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.lblPhotoPath = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.imgNoCustPhoto = New NETXP.Components.ImageStore(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox1.SuspendLayout()
        Me.XpGroupBox2.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 34302
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.CommandBarButtonItem1, Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdSave, Me.CommandBarSeparatorItem2, Me.cmdAddNew, Me.CommandBarSeparatorItem3, Me.cmdCapturePhoto, Me.CommandBarSeparatorItem4, Me.cmdBrowse})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(450, 42)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = "CommandBar1"
        '
        'CommandBarButtonItem1
        '
        Me.CommandBarButtonItem1.Text = Nothing
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdAddNew
        '
        Me.cmdAddNew.Enabled = False
        Me.cmdAddNew.PadHorizontal = 5
        Me.cmdAddNew.Shortcut = System.Windows.Forms.Shortcut.Ins
        Me.cmdAddNew.ShowText = True
        Me.cmdAddNew.Text = "Add New"
        '
        'cmdCapturePhoto
        '
        Me.cmdCapturePhoto.Enabled = False
        Me.cmdCapturePhoto.Image = CType(resources.GetObject("cmdCapturePhoto.Image"), System.Drawing.Image)
        Me.cmdCapturePhoto.PadHorizontal = 5
        Me.cmdCapturePhoto.PadVertical = 5
        Me.cmdCapturePhoto.ShowText = True
        Me.cmdCapturePhoto.Text = "Capture Photo"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Enabled = False
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.PadHorizontal = 5
        Me.cmdBrowse.ShowText = True
        Me.cmdBrowse.Text = "Browse..."
        '
        'tbxName
        '
        Me.tbxName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxName.Location = New System.Drawing.Point(88, 24)
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(144, 20)
        Me.tbxName.TabIndex = 0
        Me.tbxName.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Surname"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxSurname
        '
        Me.tbxSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSurname.Location = New System.Drawing.Point(88, 56)
        Me.tbxSurname.Name = "tbxSurname"
        Me.tbxSurname.Size = New System.Drawing.Size(144, 20)
        Me.tbxSurname.TabIndex = 1
        Me.tbxSurname.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Parental Guidence"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPG
        '
        Me.cmbPG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPG.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPG.Items.AddRange(New Object() {"PG 13", "PG 18"})
        Me.cmbPG.Location = New System.Drawing.Point(88, 120)
        Me.cmbPG.Name = "cmbPG"
        Me.cmbPG.Size = New System.Drawing.Size(144, 24)
        Me.cmbPG.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Cell Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxCellNo
        '
        Me.tbxCellNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCellNo.Location = New System.Drawing.Point(88, 88)
        Me.tbxCellNo.Name = "tbxCellNo"
        Me.tbxCellNo.Size = New System.Drawing.Size(144, 20)
        Me.tbxCellNo.TabIndex = 2
        Me.tbxCellNo.Text = ""
        '
        'picAuthRentPhoto
        '
        Me.picAuthRentPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picAuthRentPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAuthRentPhoto.Image = CType(resources.GetObject("picAuthRentPhoto.Image"), System.Drawing.Image)
        Me.picAuthRentPhoto.Location = New System.Drawing.Point(288, 8)
        Me.picAuthRentPhoto.Name = "picAuthRentPhoto"
        Me.picAuthRentPhoto.Size = New System.Drawing.Size(144, 152)
        Me.picAuthRentPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAuthRentPhoto.TabIndex = 0
        Me.picAuthRentPhoto.TabStop = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(240, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 16)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "*"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(240, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstviewAuth_Renters
        '
        Me.lstviewAuth_Renters.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmName, Me.colmSurname, Me.colmCell, Me.colmPG})
        Me.lstviewAuth_Renters.FullRowSelect = True
        Me.lstviewAuth_Renters.LargeImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.Location = New System.Drawing.Point(8, 272)
        Me.lstviewAuth_Renters.Name = "lstviewAuth_Renters"
        Me.lstviewAuth_Renters.Size = New System.Drawing.Size(440, 96)
        Me.lstviewAuth_Renters.SmallImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.StateImageList = Me.imgList_Customers
        Me.lstviewAuth_Renters.TabIndex = 1
        '
        'colmName
        '
        Me.colmName.Text = "Name"
        Me.colmName.Width = 180
        '
        'colmSurname
        '
        Me.colmSurname.Text = "Surname"
        Me.colmSurname.Width = 130
        '
        'colmCell
        '
        Me.colmCell.Text = "Cell Number"
        Me.colmCell.Width = 100
        '
        'colmPG
        '
        Me.colmPG.Text = "PG"
        '
        'imgList_Customers
        '
        Me.imgList_Customers.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList_Customers.ImageSize = New System.Drawing.Size(70, 70)
        Me.imgList_Customers.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblAccountHolder
        '
        Me.lblAccountHolder.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountHolder.Location = New System.Drawing.Point(112, 32)
        Me.lblAccountHolder.Name = "lblAccountHolder"
        Me.lblAccountHolder.Size = New System.Drawing.Size(144, 23)
        Me.lblAccountHolder.TabIndex = 1
        Me.lblAccountHolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Account Holder:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRefNo
        '
        Me.lblRefNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.Location = New System.Drawing.Point(112, 64)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(144, 23)
        Me.lblRefNo.TabIndex = 1
        Me.lblRefNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Customer No:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSave2
        '
        Me.cmdSave2.Enabled = False
        Me.cmdSave2.Location = New System.Drawing.Point(96, 448)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.TabIndex = 8
        Me.cmdSave2.TabStop = False
        Me.cmdSave2.Text = "Save"
        '
        'cmdClose2
        '
        Me.cmdClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose2.Location = New System.Drawing.Point(8, 448)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.TabIndex = 8
        Me.cmdClose2.TabStop = False
        Me.cmdClose2.Text = "Close"
        '
        'imglist_Icons
        '
        Me.imglist_Icons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglist_Icons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglist_Icons.ImageStream = CType(resources.GetObject("imglist_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_Icons.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblPhotoPath
        '
        Me.lblPhotoPath.BackColor = System.Drawing.Color.Transparent
        Me.lblPhotoPath.Font = New System.Drawing.Font("Trebuchet MS", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhotoPath.Location = New System.Drawing.Point(288, 184)
        Me.lblPhotoPath.Name = "lblPhotoPath"
        Me.lblPhotoPath.Size = New System.Drawing.Size(144, 48)
        Me.lblPhotoPath.TabIndex = 9
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Me.OpenFileDialog1.InitialDirectory = "C:\Program Files\Video Junky\Photos\Customers"
        Me.OpenFileDialog1.Title = "Open Customer Photo"
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAccountHolder, Me.Label5, Me.lblRefNo, Me.Label8})
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(264, 96)
        Me.XpGroupBox1.TabIndex = 10
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Account Holder"
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbxName, Me.Label1, Me.tbxSurname, Me.Label3, Me.Label15, Me.cmbPG, Me.Label2, Me.Label4, Me.tbxCellNo, Me.Label6})
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.Location = New System.Drawing.Point(8, 112)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(264, 152)
        Me.XpGroupBox2.TabIndex = 11
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Sub Renters Information"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.picAuthRentPhoto, Me.lblPhotoPath, Me.XpGroupBox1, Me.XpGroupBox2, Me.lstviewAuth_Renters})
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 40)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(608, 392)
        Me.BlendPanel1.TabIndex = 12
        '
        'imgNoCustPhoto
        '
        Me.imgNoCustPhoto.Image = CType(resources.GetObject("imgNoCustPhoto.Image"), System.Drawing.Image)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomers_AddAuthRenters
        '
        Me.AcceptButton = Me.cmdSave2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdClose2
        Me.ClientSize = New System.Drawing.Size(450, 416)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.cmdSave2)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.cmdClose2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomers_AddAuthRenters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Authorized Renters"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox1.ResumeLayout(False)
        Me.XpGroupBox2.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents CommandBarButtonItem1 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSurname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCell As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmPG As System.Windows.Forms.ColumnHeader
    Public WithEvents picAuthRentPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lstviewAuth_Renters As System.Windows.Forms.ListView
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAccountHolder As System.Windows.Forms.Label
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdAddNew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdCapturePhoto As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdBrowse As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave2 As System.Windows.Forms.Button
    Friend WithEvents cmdClose2 As System.Windows.Forms.Button
    Friend WithEvents imglist_Icons As System.Windows.Forms.ImageList
    Friend WithEvents lblPhotoPath As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents tbxSurname As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbxCellNo As System.Windows.Forms.TextBox
    Friend WithEvents cmbPG As System.Windows.Forms.ComboBox
    Friend WithEvents imgList_Customers As System.Windows.Forms.ImageList
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents imgNoCustPhoto As NETXP.Components.ImageStore
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
