<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_BirthDays
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents grpCustomers As NETXP.Controls.XPGroupBox
    Friend WithEvents lstviewCustomers As System.Windows.Forms.ListView
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSurname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDOB As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColmAge As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmHomeTel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCellTel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmOfficeTel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmEMailAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCustRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSendSMS As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSendEMail As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomer_BirthDays))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSendSMS = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdSendEMail = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel()
        Me.grpCustomers = New NETXP.Controls.XPGroupBox()
        Me.lstviewCustomers = New System.Windows.Forms.ListView()
        Me.colmCustRef = New System.Windows.Forms.ColumnHeader()
        Me.colmName = New System.Windows.Forms.ColumnHeader()
        Me.colmSurname = New System.Windows.Forms.ColumnHeader()
        Me.colmDOB = New System.Windows.Forms.ColumnHeader()
        Me.ColmAge = New System.Windows.Forms.ColumnHeader()
        Me.colmAddress = New System.Windows.Forms.ColumnHeader()
        Me.colmHomeTel = New System.Windows.Forms.ColumnHeader()
        Me.colmCellTel = New System.Windows.Forms.ColumnHeader()
        Me.colmOfficeTel = New System.Windows.Forms.ColumnHeader()
        Me.colmEMailAddress = New System.Windows.Forms.ColumnHeader()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpCustomers.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSendSMS, Me.cmdSep2, Me.cmdSendEMail, Me.cmdSep3})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(784, 37)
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
        'cmdSep1
        '
        '
        'cmdSendSMS
        '
        Me.cmdSendSMS.Enabled = False
        Me.cmdSendSMS.ShowText = True
        Me.cmdSendSMS.Text = "Send SMS"
        Me.cmdSendSMS.Visible = False
        '
        'cmdSep2
        '
        Me.cmdSep2.Visible = False
        '
        'cmdSendEMail
        '
        Me.cmdSendEMail.Enabled = False
        Me.cmdSendEMail.ShowText = True
        Me.cmdSendEMail.Text = "Send e-Mail"
        Me.cmdSendEMail.Visible = False
        '
        'cmdSep3
        '
        Me.cmdSep3.Visible = False
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpCustomers)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 37)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(784, 441)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpCustomers
        '
        Me.grpCustomers.BackColor = System.Drawing.SystemColors.Control
        Me.grpCustomers.Controls.Add(Me.lstviewCustomers)
        Me.grpCustomers.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCustomers.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustomers.Location = New System.Drawing.Point(8, 16)
        Me.grpCustomers.Name = "grpCustomers"
        Me.grpCustomers.Size = New System.Drawing.Size(768, 416)
        Me.grpCustomers.TabIndex = 0
        Me.grpCustomers.TabStop = False
        Me.grpCustomers.Text = "Customers Birthday!"
        '
        'lstviewCustomers
        '
        Me.lstviewCustomers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmCustRef, Me.colmName, Me.colmSurname, Me.colmDOB, Me.ColmAge, Me.colmAddress, Me.colmHomeTel, Me.colmCellTel, Me.colmOfficeTel, Me.colmEMailAddress})
        Me.lstviewCustomers.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstviewCustomers.FullRowSelect = True
        Me.lstviewCustomers.GridLines = True
        Me.lstviewCustomers.Location = New System.Drawing.Point(8, 24)
        Me.lstviewCustomers.Name = "lstviewCustomers"
        Me.lstviewCustomers.Size = New System.Drawing.Size(752, 384)
        Me.lstviewCustomers.TabIndex = 0
        Me.lstviewCustomers.View = System.Windows.Forms.View.Details
        '
        'colmCustRef
        '
        Me.colmCustRef.Text = "No."
        '
        'colmName
        '
        Me.colmName.Text = "Name"
        Me.colmName.Width = 114
        '
        'colmSurname
        '
        Me.colmSurname.Text = "Surname"
        Me.colmSurname.Width = 113
        '
        'colmDOB
        '
        Me.colmDOB.Text = "Date Of Birth"
        Me.colmDOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmDOB.Width = 91
        '
        'ColmAge
        '
        Me.ColmAge.Text = "Age"
        Me.ColmAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColmAge.Width = 45
        '
        'colmAddress
        '
        Me.colmAddress.Text = "Address"
        Me.colmAddress.Width = 180
        '
        'colmHomeTel
        '
        Me.colmHomeTel.Text = "Home Tel"
        Me.colmHomeTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmHomeTel.Width = 92
        '
        'colmCellTel
        '
        Me.colmCellTel.Text = "Cell Tel"
        Me.colmCellTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCellTel.Width = 118
        '
        'colmOfficeTel
        '
        Me.colmOfficeTel.Text = "Office Tel"
        Me.colmOfficeTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmOfficeTel.Width = 118
        '
        'colmEMailAddress
        '
        Me.colmEMailAddress.Text = "e-Mail Address"
        Me.colmEMailAddress.Width = 121
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmCustomer_BirthDays
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(784, 478)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Cust_Check_Customers_Birthdays.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_BirthDays"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customers Birthday - Today"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpCustomers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
