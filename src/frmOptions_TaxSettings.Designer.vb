<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOptions_TaxSettings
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
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents lstviewTaxes As System.Windows.Forms.ListView
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpAddEdit As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numTaxValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbActive As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxTaxName As System.Windows.Forms.TextBox
    Friend WithEvents cmdAdd As VbPowerPack.ImageButton
    Friend WithEvents cdmSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdRemove As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions_TaxSettings))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cdmSep1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdSave = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.cmdSep2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdRemove = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpAddEdit = New NETXP.Controls.XPGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdAdd = New VbPowerPack.ImageButton
        Me.chbActive = New NETXP.Controls.XPCheckBox
        Me.numTaxValue = New System.Windows.Forms.NumericUpDown
        Me.tbxTaxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lstviewTaxes = New System.Windows.Forms.ListView
        Me.colmName = New System.Windows.Forms.ColumnHeader
        Me.colmValue = New System.Windows.Forms.ColumnHeader
        Me.colmStatus = New System.Windows.Forms.ColumnHeader
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlendPanel1.SuspendLayout()
        Me.grpAddEdit.SuspendLayout()
        CType(Me.numTaxValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.cdmSep1, Me.cmdSave, Me.cmdSep2, Me.cmdRemove})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(314, 39)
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
        'cmdRemove
        '
        Me.cmdRemove.Image = CType(resources.GetObject("cmdRemove.Image"), System.Drawing.Image)
        Me.cmdRemove.PadHorizontal = 10
        Me.cmdRemove.ShowText = True
        Me.cmdRemove.Text = "Remove"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.SteelBlue, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.grpAddEdit)
        Me.BlendPanel1.Controls.Add(Me.lstviewTaxes)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 39)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(314, 241)
        Me.BlendPanel1.TabIndex = 3
        '
        'grpAddEdit
        '
        Me.grpAddEdit.BackColor = System.Drawing.SystemColors.Control
        Me.grpAddEdit.Controls.Add(Me.Label3)
        Me.grpAddEdit.Controls.Add(Me.cmdAdd)
        Me.grpAddEdit.Controls.Add(Me.chbActive)
        Me.grpAddEdit.Controls.Add(Me.numTaxValue)
        Me.grpAddEdit.Controls.Add(Me.tbxTaxName)
        Me.grpAddEdit.Controls.Add(Me.Label1)
        Me.grpAddEdit.Controls.Add(Me.Label2)
        Me.grpAddEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAddEdit.Location = New System.Drawing.Point(8, 8)
        Me.grpAddEdit.Name = "grpAddEdit"
        Me.grpAddEdit.Size = New System.Drawing.Size(296, 80)
        Me.grpAddEdit.TabIndex = 1
        Me.grpAddEdit.TabStop = False
        Me.grpAddEdit.Text = "Add/Edit Tax"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(128, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "%"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAdd.HoverImage = CType(resources.GetObject("cmdAdd.HoverImage"), System.Drawing.Image)
        Me.cmdAdd.Location = New System.Drawing.Point(232, 24)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.NormalImage = CType(resources.GetObject("cmdAdd.NormalImage"), System.Drawing.Image)
        Me.cmdAdd.PressedImage = CType(resources.GetObject("cmdAdd.PressedImage"), System.Drawing.Image)
        Me.cmdAdd.Size = New System.Drawing.Size(48, 40)
        Me.cmdAdd.SizeMode = CType(2, VbPowerPack.ImageButtonSizeMode)
        Me.cmdAdd.TabIndex = 4
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chbActive
        '
        Me.chbActive.BackColor = System.Drawing.Color.Transparent
        Me.chbActive.Location = New System.Drawing.Point(176, 48)
        Me.chbActive.Name = "chbActive"
        Me.chbActive.Size = New System.Drawing.Size(56, 24)
        Me.chbActive.TabIndex = 3
        Me.chbActive.Text = "Active"
        '
        'numTaxValue
        '
        Me.numTaxValue.DecimalPlaces = 2
        Me.numTaxValue.Location = New System.Drawing.Point(64, 48)
        Me.numTaxValue.Name = "numTaxValue"
        Me.numTaxValue.Size = New System.Drawing.Size(64, 20)
        Me.numTaxValue.TabIndex = 2
        Me.numTaxValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbxTaxName
        '
        Me.tbxTaxName.Location = New System.Drawing.Point(64, 24)
        Me.tbxTaxName.Name = "tbxTaxName"
        Me.tbxTaxName.Size = New System.Drawing.Size(160, 20)
        Me.tbxTaxName.TabIndex = 1
        Me.tbxTaxName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tax Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Percent"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstviewTaxes
        '
        Me.lstviewTaxes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmName, Me.colmValue, Me.colmStatus})
        Me.lstviewTaxes.FullRowSelect = True
        Me.lstviewTaxes.GridLines = True
        Me.lstviewTaxes.Location = New System.Drawing.Point(0, 96)
        Me.lstviewTaxes.Name = "lstviewTaxes"
        Me.lstviewTaxes.Size = New System.Drawing.Size(312, 144)
        Me.lstviewTaxes.TabIndex = 0
        Me.lstviewTaxes.View = System.Windows.Forms.View.Details
        '
        'colmName
        '
        Me.colmName.Text = "Name"
        Me.colmName.Width = 101
        '
        'colmValue
        '
        Me.colmValue.Text = "Value"
        Me.colmValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmValue.Width = 80
        '
        'colmStatus
        '
        Me.colmStatus.Text = "Status"
        Me.colmStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colmStatus.Width = 81
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Video Junky Help.chm"
        '
        'frmOptions_TaxSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(314, 280)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Tools_Options_TaxOptions.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_TaxSettings"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tax Settings"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpAddEdit.ResumeLayout(False)
        CType(Me.numTaxValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
