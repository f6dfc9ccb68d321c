Partial Class frmReports_Graph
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
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents GraphItem1 As NETXP.Controls.GraphItem
    Friend WithEvents GraphItem2 As NETXP.Controls.GraphItem
    Friend WithEvents GraphItem3 As NETXP.Controls.GraphItem
    Friend WithEvents cmdPrintPreview As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents GraphControl As NETXP.Controls.Graph

    'Note: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Protected Friend WithEvents cmdbarTools As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReports_Graph))
        Me.cmdbarTools = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdPrintPreview = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.GraphControl = New NETXP.Controls.Graph
        Me.GraphItem1 = New NETXP.Controls.GraphItem(Me.components)
        Me.GraphItem2 = New NETXP.Controls.GraphItem(Me.components)
        Me.GraphItem3 = New NETXP.Controls.GraphItem(Me.components)
        CType(Me.cmdbarTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdbarTools
        '
        Me.cmdbarTools.BackColor = System.Drawing.Color.Transparent
        Me.cmdbarTools.CustomizeText = "&Customize Toolbar..."
        Me.cmdbarTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdbarTools.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdbarTools.ID = 26018
        Me.cmdbarTools.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cmdSep1, Me.cmdPrintPreview, Me.cmdSep2})
        Me.cmdbarTools.Location = New System.Drawing.Point(0, 0)
        Me.cmdbarTools.Margins.Bottom = 1
        Me.cmdbarTools.Margins.Left = 1
        Me.cmdbarTools.Margins.Right = 1
        Me.cmdbarTools.Margins.Top = 1
        Me.cmdbarTools.Name = "cmdbarTools"
        Me.cmdbarTools.Size = New System.Drawing.Size(802, 37)
        Me.cmdbarTools.TabIndex = 2
        Me.cmdbarTools.TabStop = False
        Me.cmdbarTools.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.PadHorizontal = 10
        Me.cmdPrintPreview.ShowText = True
        Me.cmdPrintPreview.Text = "Print Preview"
        '
        'GraphControl
        '
        Me.GraphControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GraphControl.AxisLabelFont = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphControl.BackColor = System.Drawing.Color.White
        Me.GraphControl.fMaxX = 100
        Me.GraphControl.fMaxY = 100
        Me.GraphControl.fMinX = 0
        Me.GraphControl.fMinY = 0
        Me.GraphControl.GraphItems.Add(Me.GraphItem1)
        Me.GraphControl.GraphItems.Add(Me.GraphItem2)
        Me.GraphControl.GraphItems.Add(Me.GraphItem3)
        Me.GraphControl.HeaderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GraphControl.HeaderFont = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphControl.Is3D = False
        Me.GraphControl.LineColor = System.Drawing.Color.Empty
        Me.GraphControl.LineThickness = 2
        Me.GraphControl.LOBF = True
        Me.GraphControl.LOBFColor = System.Drawing.Color.Black
        Me.GraphControl.Location = New System.Drawing.Point(0, 37)
        Me.GraphControl.Name = "GraphControl"
        Me.GraphControl.Size = New System.Drawing.Size(802, 499)
        Me.GraphControl.TabIndex = 0
        Me.GraphControl.Text = "test"
        Me.GraphControl.XAxisColor = System.Drawing.SystemColors.ControlText
        Me.GraphControl.XAxisLabel = "X axis"
        Me.GraphControl.YAxisColor = System.Drawing.SystemColors.ControlText
        Me.GraphControl.YAxisLabel = "Y axis"
        '
        'GraphItem1
        '
        Me.GraphItem1.AxisLabel = "Jan"
        Me.GraphItem1.BarColor = System.Drawing.Color.Black
        Me.GraphItem1.GradientBottom = System.Drawing.Color.SteelBlue
        Me.GraphItem1.GradientTop = System.Drawing.Color.AliceBlue
        Me.GraphItem1.ShowValueOnTop = True
        Me.GraphItem1.Value = 10
        Me.GraphItem1.X = 0
        Me.GraphItem1.Y = 0
        '
        'GraphItem2
        '
        Me.GraphItem2.AxisLabel = "Feb"
        Me.GraphItem2.BarColor = System.Drawing.Color.Green
        Me.GraphItem2.GradientBottom = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GraphItem2.GradientTop = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GraphItem2.ShowValueOnTop = False
        Me.GraphItem2.Value = 20
        Me.GraphItem2.X = 0
        Me.GraphItem2.Y = 0
        '
        'GraphItem3
        '
        Me.GraphItem3.AxisLabel = "Mar"
        Me.GraphItem3.BarColor = System.Drawing.Color.Green
        Me.GraphItem3.GradientBottom = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GraphItem3.GradientTop = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GraphItem3.ShowValueOnTop = False
        Me.GraphItem3.Value = 30
        Me.GraphItem3.X = 0
        Me.GraphItem3.Y = 0
        '
        'frmReports_Graph
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(802, 536)
        Me.Controls.Add(Me.cmdbarTools)
        Me.Controls.Add(Me.GraphControl)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReports_Graph"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky Reports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.cmdbarTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
