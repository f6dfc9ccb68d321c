<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_UnFine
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
    Friend WithEvents lstviewFines As System.Windows.Forms.ListView
    Friend WithEvents colmFineId As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmPaid As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmFineAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDatePaid As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDateRented As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTransPaymentType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmModDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmModBy As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents lblContractCust As System.Windows.Forms.Label
    Friend WithEvents lblPlanName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblCellNo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cmddeleteFine As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomer_UnFine))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmddeleteFine = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.picCustPhoto = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblSurname = New System.Windows.Forms.Label
        Me.lblIDNumber = New System.Windows.Forms.Label
        Me.lblContractCust = New System.Windows.Forms.Label
        Me.lblPlanName = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblBalance = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblCellNo = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lstviewFines = New System.Windows.Forms.ListView
        Me.colmFineId = New System.Windows.Forms.ColumnHeader
        Me.colmReason = New System.Windows.Forms.ColumnHeader
        Me.colmDateRented = New System.Windows.Forms.ColumnHeader
        Me.colmFineAmount = New System.Windows.Forms.ColumnHeader
        Me.colmPaid = New System.Windows.Forms.ColumnHeader
        Me.colmDatePaid = New System.Windows.Forms.ColumnHeader
        Me.colmTransPaymentType = New System.Windows.Forms.ColumnHeader
        Me.colmModDate = New System.Windows.Forms.ColumnHeader
        Me.colmModBy = New System.Windows.Forms.ColumnHeader
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.XpGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmddeleteFine, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(722, 39)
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
        'CommandBarSeparatorItem1
        '
        '
        'cmddeleteFine
        '
        Me.cmddeleteFine.Image = CType(resources.GetObject("cmddeleteFine.Image"), System.Drawing.Image)
        Me.cmddeleteFine.PadHorizontal = 10
        Me.cmddeleteFine.ShowText = True
        Me.cmddeleteFine.Text = "Delete Fine"
        '
        'CommandBarSeparatorItem2
        '
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.lstviewFines)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(722, 449)
        Me.BlendPanel1.TabIndex = 3
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.picCustPhoto)
        Me.XpGroupBox1.Controls.Add(Me.Label1)
        Me.XpGroupBox1.Controls.Add(Me.Label2)
        Me.XpGroupBox1.Controls.Add(Me.Label3)
        Me.XpGroupBox1.Controls.Add(Me.Label4)
        Me.XpGroupBox1.Controls.Add(Me.Label5)
        Me.XpGroupBox1.Controls.Add(Me.lblName)
        Me.XpGroupBox1.Controls.Add(Me.lblSurname)
        Me.XpGroupBox1.Controls.Add(Me.lblIDNumber)
        Me.XpGroupBox1.Controls.Add(Me.lblContractCust)
        Me.XpGroupBox1.Controls.Add(Me.lblPlanName)
        Me.XpGroupBox1.Controls.Add(Me.Label15)
        Me.XpGroupBox1.Controls.Add(Me.lblBalance)
        Me.XpGroupBox1.Controls.Add(Me.Label16)
        Me.XpGroupBox1.Controls.Add(Me.lblCellNo)
        Me.XpGroupBox1.Controls.Add(Me.Label18)
        Me.XpGroupBox1.Controls.Add(Me.lblAddress)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(704, 160)
        Me.XpGroupBox1.TabIndex = 6
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Customer"
        '
        'picCustPhoto
        '
        Me.picCustPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picCustPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCustPhoto.Image = CType(resources.GetObject("picCustPhoto.Image"), System.Drawing.Image)
        Me.picCustPhoto.Location = New System.Drawing.Point(544, 24)
        Me.picCustPhoto.Name = "picCustPhoto"
        Me.picCustPhoto.Size = New System.Drawing.Size(120, 120)
        Me.picCustPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustPhoto.TabIndex = 1
        Me.picCustPhoto.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Surname"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ID Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(216, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Contract Customer"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Plan Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(104, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(104, 23)
        Me.lblName.TabIndex = 0
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSurname
        '
        Me.lblSurname.BackColor = System.Drawing.Color.Transparent
        Me.lblSurname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSurname.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurname.Location = New System.Drawing.Point(104, 56)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(104, 23)
        Me.lblSurname.TabIndex = 0
        Me.lblSurname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIDNumber
        '
        Me.lblIDNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIDNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNumber.Location = New System.Drawing.Point(104, 88)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(104, 23)
        Me.lblIDNumber.TabIndex = 0
        Me.lblIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContractCust
        '
        Me.lblContractCust.BackColor = System.Drawing.Color.Transparent
        Me.lblContractCust.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContractCust.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractCust.Location = New System.Drawing.Point(320, 24)
        Me.lblContractCust.Name = "lblContractCust"
        Me.lblContractCust.Size = New System.Drawing.Size(104, 23)
        Me.lblContractCust.TabIndex = 0
        Me.lblContractCust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlanName
        '
        Me.lblPlanName.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPlanName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanName.Location = New System.Drawing.Point(104, 120)
        Me.lblPlanName.Name = "lblPlanName"
        Me.lblPlanName.Size = New System.Drawing.Size(104, 23)
        Me.lblPlanName.TabIndex = 0
        Me.lblPlanName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(216, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Balance"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBalance.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(320, 56)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(104, 23)
        Me.lblBalance.TabIndex = 0
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(216, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 32)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Cell Number"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCellNo
        '
        Me.lblCellNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCellNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCellNo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellNo.Location = New System.Drawing.Point(320, 88)
        Me.lblCellNo.Name = "lblCellNo"
        Me.lblCellNo.Size = New System.Drawing.Size(104, 23)
        Me.lblCellNo.TabIndex = 0
        Me.lblCellNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(216, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Address"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(320, 120)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(216, 24)
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstviewFines
        '
        Me.lstviewFines.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewFines.CheckBoxes = True
        Me.lstviewFines.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmFineId, Me.colmReason, Me.colmDateRented, Me.colmFineAmount, Me.colmPaid, Me.colmDatePaid, Me.colmTransPaymentType, Me.colmModDate, Me.colmModBy})
        Me.lstviewFines.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewFines.ForeColor = System.Drawing.Color.Black
        Me.lstviewFines.FullRowSelect = True
        Me.lstviewFines.GridLines = True
        Me.lstviewFines.Location = New System.Drawing.Point(0, 176)
        Me.lstviewFines.MultiSelect = False
        Me.lstviewFines.Name = "lstviewFines"
        Me.lstviewFines.Size = New System.Drawing.Size(720, 272)
        Me.lstviewFines.TabIndex = 0
        Me.lstviewFines.View = System.Windows.Forms.View.Details
        '
        'colmFineId
        '
        Me.colmFineId.Text = "Fine Number"
        Me.colmFineId.Width = 84
        '
        'colmReason
        '
        Me.colmReason.Text = "Reason"
        Me.colmReason.Width = 350
        '
        'colmDateRented
        '
        Me.colmDateRented.Text = "Date Rented"
        Me.colmDateRented.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDateRented.Width = 93
        '
        'colmFineAmount
        '
        Me.colmFineAmount.Text = "Amount"
        Me.colmFineAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmFineAmount.Width = 85
        '
        'colmPaid
        '
        Me.colmPaid.Text = "Paid"
        Me.colmPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmPaid.Width = 54
        '
        'colmDatePaid
        '
        Me.colmDatePaid.Text = "Date Paid"
        Me.colmDatePaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDatePaid.Width = 105
        '
        'colmTransPaymentType
        '
        Me.colmTransPaymentType.Text = "Payment Type"
        Me.colmTransPaymentType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTransPaymentType.Width = 109
        '
        'colmModDate
        '
        Me.colmModDate.Text = "Last Modified Date"
        Me.colmModDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmModDate.Width = 116
        '
        'colmModBy
        '
        Me.colmModBy.Text = "Last Modified By"
        Me.colmModBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmModBy.Width = 100
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomer_UnFine
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(722, 488)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Deleting_Fines.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCustomer_UnFine"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Customer Fines"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
