<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_RentalReceipt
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintDoc_Receipt As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdView As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents PrintPrev_Receipt As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numStartY As System.Windows.Forms.NumericUpDown
    Friend WithEvents numstartX As System.Windows.Forms.NumericUpDown
    Protected Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents grpPositionSettings As NETXP.Controls.XPGroupBox
    Friend WithEvents chbUseDisclaimer As NETXP.Controls.XPCheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdlblZoom As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents cmdZoomIn As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdZoomOut As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdZoom100 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdRestoreDefaults As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPrintTest As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxDisclaimer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rdoPrintPreview As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPrint As System.Windows.Forms.RadioButton
    Protected Friend WithEvents grpDefPrintSettings As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents rdoPrintSelective As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPrintAll As System.Windows.Forms.RadioButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_RentalReceipt))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdView = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdlblZoom = New NETXP.Controls.Bars.CommandBarLabelItem
        Me.cmdZoomIn = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdZoomOut = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdZoom100 = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRestoreDefaults = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrintTest = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpPositionSettings = New NETXP.Controls.XPGroupBox
        Me.numStartY = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.numstartX = New System.Windows.Forms.NumericUpDown
        Me.numWidth = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.XpGroupBox2 = New NETXP.Controls.XPGroupBox
        Me.tbxDisclaimer = New System.Windows.Forms.TextBox
        Me.chbUseDisclaimer = New NETXP.Controls.XPCheckBox
        Me.grpDefPrintSettings = New NETXP.Controls.XPGroupBox
        Me.rdoPrintPreview = New System.Windows.Forms.RadioButton
        Me.rdoPrint = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.XpGroupBox1 = New NETXP.Controls.XPGroupBox
        Me.rdoPrintSelective = New System.Windows.Forms.RadioButton
        Me.rdoPrintAll = New System.Windows.Forms.RadioButton
        Me.PrintPrev_Receipt = New System.Windows.Forms.PrintPreviewControl
        Me.PrintDoc_Receipt = New System.Drawing.Printing.PrintDocument
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpPositionSettings.SuspendLayout()
        CType(Me.numStartY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numstartX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpGroupBox2.SuspendLayout()
        Me.grpDefPrintSettings.SuspendLayout()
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
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdSave, Me.cmdSep2, Me.cmdView, Me.cmdSep3, Me.cmdlblZoom, Me.cmdZoomIn, Me.cmdZoomOut, Me.cmdZoom100, Me.cmdSep4, Me.cmdRestoreDefaults, Me.cmdSep5, Me.cmdPrintTest})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(680, 39)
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
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.PadHorizontal = 10
        Me.cmdSave.ShowText = True
        Me.cmdSave.Text = "Save"
        '
        'cmdView
        '
        Me.cmdView.PadHorizontal = 10
        Me.cmdView.ShowText = True
        Me.cmdView.Text = "View"
        '
        'cmdlblZoom
        '
        Me.cmdlblZoom.PadHorizontal = 10
        Me.cmdlblZoom.Text = "Zoom"
        '
        'cmdZoomIn
        '
        Me.cmdZoomIn.Image = CType(resources.GetObject("cmdZoomIn.Image"), System.Drawing.Image)
        Me.cmdZoomIn.PadHorizontal = 10
        Me.cmdZoomIn.Text = Nothing
        '
        'cmdZoomOut
        '
        Me.cmdZoomOut.Image = CType(resources.GetObject("cmdZoomOut.Image"), System.Drawing.Image)
        Me.cmdZoomOut.PadHorizontal = 10
        Me.cmdZoomOut.Text = Nothing
        '
        'cmdZoom100
        '
        Me.cmdZoom100.PadHorizontal = 10
        Me.cmdZoom100.ShowText = True
        Me.cmdZoom100.Text = "100%"
        '
        'cmdRestoreDefaults
        '
        Me.cmdRestoreDefaults.PadHorizontal = 10
        Me.cmdRestoreDefaults.ShowText = True
        Me.cmdRestoreDefaults.Text = "Restore Defaults"
        '
        'cmdPrintTest
        '
        Me.cmdPrintTest.ShowText = True
        Me.cmdPrintTest.Text = "Print Test Page"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpPositionSettings)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox2)
        Me.BlendPanel1.Controls.Add(Me.grpDefPrintSettings)
        Me.BlendPanel1.Controls.Add(Me.XpGroupBox1)
        Me.BlendPanel1.Controls.Add(Me.PrintPrev_Receipt)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(680, 447)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpPositionSettings
        '
        Me.grpPositionSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpPositionSettings.Controls.Add(Me.numStartY)
        Me.grpPositionSettings.Controls.Add(Me.Label1)
        Me.grpPositionSettings.Controls.Add(Me.Label2)
        Me.grpPositionSettings.Controls.Add(Me.numstartX)
        Me.grpPositionSettings.Controls.Add(Me.numWidth)
        Me.grpPositionSettings.Controls.Add(Me.Label3)
        Me.grpPositionSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPositionSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPositionSettings.Location = New System.Drawing.Point(8, 8)
        Me.grpPositionSettings.Name = "grpPositionSettings"
        Me.grpPositionSettings.Size = New System.Drawing.Size(272, 104)
        Me.grpPositionSettings.TabIndex = 0
        Me.grpPositionSettings.TabStop = False
        Me.grpPositionSettings.Text = "Position Settings"
        '
        'numStartY
        '
        Me.numStartY.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numStartY.Location = New System.Drawing.Point(120, 48)
        Me.numStartY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numStartY.Name = "numStartY"
        Me.numStartY.Size = New System.Drawing.Size(48, 20)
        Me.numStartY.TabIndex = 1
        Me.numStartY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numStartY.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Start Position (x)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Start Position (y)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numstartX
        '
        Me.numstartX.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numstartX.Location = New System.Drawing.Point(120, 24)
        Me.numstartX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numstartX.Name = "numstartX"
        Me.numstartX.Size = New System.Drawing.Size(48, 20)
        Me.numstartX.TabIndex = 1
        Me.numstartX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numstartX.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'numWidth
        '
        Me.numWidth.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numWidth.Location = New System.Drawing.Point(120, 72)
        Me.numWidth.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numWidth.Name = "numWidth"
        Me.numWidth.Size = New System.Drawing.Size(48, 20)
        Me.numWidth.TabIndex = 1
        Me.numWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numWidth.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Width"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox2
        '
        Me.XpGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox2.Controls.Add(Me.tbxDisclaimer)
        Me.XpGroupBox2.Controls.Add(Me.chbUseDisclaimer)
        Me.XpGroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox2.Location = New System.Drawing.Point(8, 120)
        Me.XpGroupBox2.Name = "XpGroupBox2"
        Me.XpGroupBox2.Size = New System.Drawing.Size(272, 128)
        Me.XpGroupBox2.TabIndex = 0
        Me.XpGroupBox2.TabStop = False
        Me.XpGroupBox2.Text = "Disclaimer"
        '
        'tbxDisclaimer
        '
        Me.tbxDisclaimer.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxDisclaimer.Location = New System.Drawing.Point(8, 48)
        Me.tbxDisclaimer.Multiline = True
        Me.tbxDisclaimer.Name = "tbxDisclaimer"
        Me.tbxDisclaimer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxDisclaimer.Size = New System.Drawing.Size(256, 72)
        Me.tbxDisclaimer.TabIndex = 0
        Me.tbxDisclaimer.Text = "By renting videos at maple street rentals you agree to return the rental item(s)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "above prior to the return deadline(s) and ackowledge that fines may " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be inccurred by you for late returns. If you do not agree to these " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "conditions please return these items within 30 minutes of renting them."
        '
        'chbUseDisclaimer
        '
        Me.chbUseDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.chbUseDisclaimer.Checked = True
        Me.chbUseDisclaimer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbUseDisclaimer.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbUseDisclaimer.Location = New System.Drawing.Point(8, 24)
        Me.chbUseDisclaimer.Name = "chbUseDisclaimer"
        Me.chbUseDisclaimer.Size = New System.Drawing.Size(128, 24)
        Me.chbUseDisclaimer.TabIndex = 2
        Me.chbUseDisclaimer.Text = "Apply Disclaimer"
        '
        'grpDefPrintSettings
        '
        Me.grpDefPrintSettings.BackColor = System.Drawing.SystemColors.Control
        Me.grpDefPrintSettings.Controls.Add(Me.rdoPrintPreview)
        Me.grpDefPrintSettings.Controls.Add(Me.rdoPrint)
        Me.grpDefPrintSettings.Controls.Add(Me.Label4)
        Me.grpDefPrintSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDefPrintSettings.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDefPrintSettings.Location = New System.Drawing.Point(8, 256)
        Me.grpDefPrintSettings.Name = "grpDefPrintSettings"
        Me.grpDefPrintSettings.Size = New System.Drawing.Size(272, 88)
        Me.grpDefPrintSettings.TabIndex = 0
        Me.grpDefPrintSettings.TabStop = False
        Me.grpDefPrintSettings.Text = "Default Print Settings"
        '
        'rdoPrintPreview
        '
        Me.rdoPrintPreview.Checked = True
        Me.rdoPrintPreview.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPrintPreview.Location = New System.Drawing.Point(88, 56)
        Me.rdoPrintPreview.Name = "rdoPrintPreview"
        Me.rdoPrintPreview.Size = New System.Drawing.Size(96, 24)
        Me.rdoPrintPreview.TabIndex = 3
        Me.rdoPrintPreview.TabStop = True
        Me.rdoPrintPreview.Text = "Print Preview"
        '
        'rdoPrint
        '
        Me.rdoPrint.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPrint.Location = New System.Drawing.Point(16, 56)
        Me.rdoPrint.Name = "rdoPrint"
        Me.rdoPrint.Size = New System.Drawing.Size(64, 24)
        Me.rdoPrint.TabIndex = 3
        Me.rdoPrint.Text = "Print"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 32)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "When I select ""Print Receipt"" on an transaction, go to"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpGroupBox1
        '
        Me.XpGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.XpGroupBox1.Controls.Add(Me.rdoPrintSelective)
        Me.XpGroupBox1.Controls.Add(Me.rdoPrintAll)
        Me.XpGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.XpGroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XpGroupBox1.Location = New System.Drawing.Point(8, 352)
        Me.XpGroupBox1.Name = "XpGroupBox1"
        Me.XpGroupBox1.Size = New System.Drawing.Size(272, 88)
        Me.XpGroupBox1.TabIndex = 0
        Me.XpGroupBox1.TabStop = False
        Me.XpGroupBox1.Text = "Transactions?"
        '
        'rdoPrintSelective
        '
        Me.rdoPrintSelective.Checked = True
        Me.rdoPrintSelective.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPrintSelective.Location = New System.Drawing.Point(16, 48)
        Me.rdoPrintSelective.Name = "rdoPrintSelective"
        Me.rdoPrintSelective.Size = New System.Drawing.Size(240, 32)
        Me.rdoPrintSelective.TabIndex = 3
        Me.rdoPrintSelective.TabStop = True
        Me.rdoPrintSelective.Text = "I will choose which transactions to print receipts for"
        '
        'rdoPrintAll
        '
        Me.rdoPrintAll.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPrintAll.Location = New System.Drawing.Point(16, 24)
        Me.rdoPrintAll.Name = "rdoPrintAll"
        Me.rdoPrintAll.Size = New System.Drawing.Size(240, 24)
        Me.rdoPrintAll.TabIndex = 3
        Me.rdoPrintAll.Text = "Print receipts for all rental transactions"
        '
        'PrintPrev_Receipt
        '
        Me.PrintPrev_Receipt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPrev_Receipt.AutoZoom = False
        Me.PrintPrev_Receipt.Document = Me.PrintDoc_Receipt
        Me.PrintPrev_Receipt.Location = New System.Drawing.Point(288, 0)
        Me.PrintPrev_Receipt.Name = "PrintPrev_Receipt"
        Me.PrintPrev_Receipt.Size = New System.Drawing.Size(392, 448)
        Me.PrintPrev_Receipt.TabIndex = 1
        Me.PrintPrev_Receipt.Zoom = 0.9
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_RentalReceipt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(680, 486)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_ReceiptSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions_RentalReceipt"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receipt Setup"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpPositionSettings.ResumeLayout(False)
        CType(Me.numStartY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numstartX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpGroupBox2.ResumeLayout(False)
        Me.grpDefPrintSettings.ResumeLayout(False)
        Me.XpGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
