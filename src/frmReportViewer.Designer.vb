Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdPrint As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents crvDisplay As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents cmdTreeView As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdExportReport As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdBack As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdNext As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLastBack As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdLastNext As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lblPageNumber As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents cmdSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdMakeTransparent As NETXP.Controls.Bars.CommandBarButtonItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReportViewer))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar()
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdTreeView = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdPrint = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep3 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdExportReport = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep4 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdLastBack = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdBack = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.lblPageNumber = New NETXP.Controls.Bars.CommandBarLabelItem()
        Me.cmdNext = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdLastNext = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.cmdSep5 = New NETXP.Controls.Bars.CommandBarSeparatorItem()
        Me.cmdMakeTransparent = New NETXP.Controls.Bars.CommandBarButtonItem()
        Me.crvDisplay = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.FullRow = True
        Me.CommandBar1.ID = 21878
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1, Me.cmdTreeView, Me.CommandBarSeparatorItem2, Me.cmdPrint, Me.cmdSep3, Me.cmdExportReport, Me.cmdSep4, Me.cmdLastBack, Me.cmdBack, Me.lblPageNumber, Me.cmdNext, Me.cmdLastNext, Me.cmdSep5, Me.cmdMakeTransparent})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.ShowGripper = False
        Me.CommandBar1.Size = New System.Drawing.Size(680, 40)
        Me.CommandBar1.TabIndex = 4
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
        'CommandBarSeparatorItem1
        '
        '
        'cmdTreeView
        '
        Me.cmdTreeView.Image = CType(resources.GetObject("cmdTreeView.Image"), System.Drawing.Image)
        Me.cmdTreeView.PadHorizontal = 10
        Me.cmdTreeView.Text = "Display Group Tree"
        '
        'CommandBarSeparatorItem2
        '
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.PadHorizontal = 15
        Me.cmdPrint.Text = "Print"
        '
        'cmdSep3
        '
        '
        'cmdExportReport
        '
        Me.cmdExportReport.Image = CType(resources.GetObject("cmdExportReport.Image"), System.Drawing.Image)
        Me.cmdExportReport.PadHorizontal = 10
        Me.cmdExportReport.Text = "Export Report"
        '
        'cmdSep4
        '
        '
        'cmdLastBack
        '
        Me.cmdLastBack.Image = CType(resources.GetObject("cmdLastBack.Image"), System.Drawing.Image)
        Me.cmdLastBack.Text = Nothing
        '
        'cmdBack
        '
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.Text = Nothing
        '
        'lblPageNumber
        '
        Me.lblPageNumber.PadHorizontal = 5
        Me.lblPageNumber.Text = "Page"
        '
        'cmdNext
        '
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.Text = Nothing
        '
        'cmdLastNext
        '
        Me.cmdLastNext.Image = CType(resources.GetObject("cmdLastNext.Image"), System.Drawing.Image)
        Me.cmdLastNext.Text = Nothing
        '
        'cmdSep5
        '
        '
        'cmdMakeTransparent
        '
        Me.cmdMakeTransparent.Image = CType(resources.GetObject("cmdMakeTransparent.Image"), System.Drawing.Image)
        Me.cmdMakeTransparent.PadHorizontal = 10
        Me.cmdMakeTransparent.Text = "Make Transparent"
        '
        'crvDisplay
        '
        Me.crvDisplay.ActiveViewIndex = -1
        Me.crvDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.crvDisplay.DisplayGroupTree = False
        Me.crvDisplay.Location = New System.Drawing.Point(1, 40)
        Me.crvDisplay.Name = "crvDisplay"
        Me.crvDisplay.ReportSource = Nothing
        Me.crvDisplay.ShowCloseButton = False
        Me.crvDisplay.ShowExportButton = False
        Me.crvDisplay.ShowGotoPageButton = False
        Me.crvDisplay.ShowGroupTreeButton = False
        Me.crvDisplay.ShowPageNavigateButtons = False
        Me.crvDisplay.ShowPrintButton = False
        Me.crvDisplay.ShowRefreshButton = False
        Me.crvDisplay.Size = New System.Drawing.Size(678, 400)
        Me.crvDisplay.TabIndex = 0
        '
        'frmReportViewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(680, 438)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.crvDisplay)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReportViewer"
        Me.ShowInTaskbar = False
        Me.Text = "Video Junky Report Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
