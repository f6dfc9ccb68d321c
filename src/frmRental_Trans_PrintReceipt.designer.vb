Option Strict Off
Option Explicit On

Imports NETXP.Controls.Bars

Partial Class frmRental_Trans_PrintReceipt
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

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents lstviewRentalTrans As System.Windows.Forms.ListView
    Friend WithEvents colmNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmRentedDte As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmSurname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTax As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTotalAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedBy As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmCreatedDte As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmPaymentType As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPrintPreview As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPrint As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents printDoc_Receipt As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdLoadAll As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRental_Trans_PrintReceipt))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdLoadAll = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrintPreview = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrint = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.lstviewRentalTrans = New System.Windows.Forms.ListView
        Me.colmNumber = New System.Windows.Forms.ColumnHeader
        Me.colmRentedDte = New System.Windows.Forms.ColumnHeader
        Me.colmName = New System.Windows.Forms.ColumnHeader
        Me.colmSurname = New System.Windows.Forms.ColumnHeader
        Me.colmPaymentType = New System.Windows.Forms.ColumnHeader
        Me.colmTax = New System.Windows.Forms.ColumnHeader
        Me.colmTotalAmount = New System.Windows.Forms.ColumnHeader
        Me.colmCreatedBy = New System.Windows.Forms.ColumnHeader
        Me.colmCreatedDte = New System.Windows.Forms.ColumnHeader
        Me.printDoc_Receipt = New System.Drawing.Printing.PrintDocument
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdLoadAll, Me.cmdSep2, Me.cmdPrintPreview, Me.cmdSep3, Me.cmdPrint})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(814, 39)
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
        'cmdLoadAll
        '
        Me.cmdLoadAll.PadHorizontal = 10
        Me.cmdLoadAll.ShowText = True
        Me.cmdLoadAll.Text = "Load All"
        '
        'cmdSep2
        '
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.Image = CType(resources.GetObject("cmdPrintPreview.Image"), System.Drawing.Image)
        Me.cmdPrintPreview.PadHorizontal = 10
        Me.cmdPrintPreview.ShowText = True
        Me.cmdPrintPreview.Text = "Print Preview"
        '
        'cmdSep3
        '
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.PadHorizontal = 10
        Me.cmdPrint.ShowText = True
        Me.cmdPrint.Text = "Print"
        '
        'lstviewRentalTrans
        '
        Me.lstviewRentalTrans.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.lstviewRentalTrans.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmNumber, Me.colmRentedDte, Me.colmName, Me.colmSurname, Me.colmPaymentType, Me.colmTax, Me.colmTotalAmount, Me.colmCreatedBy, Me.colmCreatedDte})
        Me.lstviewRentalTrans.FullRowSelect = True
        Me.lstviewRentalTrans.GridLines = True
        Me.lstviewRentalTrans.Location = New System.Drawing.Point(0, 37)
        Me.lstviewRentalTrans.Name = "lstviewRentalTrans"
        Me.lstviewRentalTrans.Size = New System.Drawing.Size(814, 443)
        Me.lstviewRentalTrans.TabIndex = 1
        Me.lstviewRentalTrans.View = System.Windows.Forms.View.Details
        '
        'colmNumber
        '
        Me.colmNumber.Text = "Number"
        Me.colmNumber.Width = 62
        '
        'colmRentedDte
        '
        Me.colmRentedDte.Text = "Rented Date"
        Me.colmRentedDte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmRentedDte.Width = 83
        '
        'colmName
        '
        Me.colmName.Text = "Name"
        Me.colmName.Width = 98
        '
        'colmSurname
        '
        Me.colmSurname.Text = "Surname"
        Me.colmSurname.Width = 100
        '
        'colmPaymentType
        '
        Me.colmPaymentType.Text = "Payment Type"
        Me.colmPaymentType.Width = 87
        '
        'colmTax
        '
        Me.colmTax.Text = "Tax"
        Me.colmTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTax.Width = 56
        '
        'colmTotalAmount
        '
        Me.colmTotalAmount.Text = "Total Amount"
        Me.colmTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmTotalAmount.Width = 85
        '
        'colmCreatedBy
        '
        Me.colmCreatedBy.Text = "Created By"
        Me.colmCreatedBy.Width = 97
        '
        'colmCreatedDte
        '
        Me.colmCreatedDte.Text = "Created DateTime"
        Me.colmCreatedDte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmCreatedDte.Width = 125
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmRental_Trans_PrintReceipt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(814, 478)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.lstviewRentalTrans)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Trans_Print_Receipts.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRental_Trans_PrintReceipt"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Rental Transaction"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
