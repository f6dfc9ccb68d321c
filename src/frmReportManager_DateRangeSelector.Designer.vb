<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportManager_DateRangeSelector
    Inherits System.Windows.Forms.Form

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents grpPeriod As NETXP.Controls.XPGroupBox
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdRunReport As NETXP.Controls.XPButton
    Friend WithEvents cmdClose As NETXP.Controls.XPButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpPeriod = New NETXP.Controls.XPGroupBox
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lblTo = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.cmdRunReport = New NETXP.Controls.XPButton
        Me.cmdClose = New NETXP.Controls.XPButton
        Me.BlendPanel1.SuspendLayout()
        Me.grpPeriod.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpPeriod)
        Me.BlendPanel1.Controls.Add(Me.cmdRunReport)
        Me.BlendPanel1.Controls.Add(Me.cmdClose)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Name = "BlendPanel1"
        '
        'grpPeriod
        '
        Me.grpPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.grpPeriod.Controls.Add(Me.lblFrom)
        Me.grpPeriod.Controls.Add(Me.dtpFromDate)
        Me.grpPeriod.Controls.Add(Me.lblTo)
        Me.grpPeriod.Controls.Add(Me.dtpToDate)
        Me.grpPeriod.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grpPeriod.ForeColor = System.Drawing.Color.Black
        Me.grpPeriod.Location = New System.Drawing.Point(8, 8)
        Me.grpPeriod.Name = "grpPeriod"
        Me.grpPeriod.Size = New System.Drawing.Size(344, 64)
        Me.grpPeriod.Text = "Period"
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblFrom.Location = New System.Drawing.Point(8, 28)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(40, 20)
        Me.lblFrom.Text = "From"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFromDate.Location = New System.Drawing.Point(48, 26)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(128, 20)
        Me.dtpFromDate.TabIndex = 0
        '
        'lblTo
        '
        Me.lblTo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblTo.Location = New System.Drawing.Point(184, 28)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(24, 20)
        Me.lblTo.Text = "To"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpToDate.Location = New System.Drawing.Point(208, 26)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(128, 20)
        Me.dtpToDate.TabIndex = 1
        '
        'cmdRunReport
        '
        Me.cmdRunReport.Location = New System.Drawing.Point(192, 84)
        Me.cmdRunReport.Name = "cmdRunReport"
        Me.cmdRunReport.Size = New System.Drawing.Size(80, 28)
        Me.cmdRunReport.TabIndex = 2
        Me.cmdRunReport.Text = "Run Report"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(277, 84)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 28)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        '
        'frmReportManager_DateRangeSelector
        '
        Me.AcceptButton = Me.cmdRunReport
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(360, 124)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportManager_DateRangeSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Manager"
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpPeriod.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
