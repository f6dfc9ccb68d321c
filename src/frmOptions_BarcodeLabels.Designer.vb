Partial Class frmOptions_BarcodeLabels
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tabFormats As System.Windows.Forms.TabControl
    Friend WithEvents tabFormat2 As System.Windows.Forms.TabPage
    Friend WithEvents tabFormat1 As System.Windows.Forms.TabPage
    Protected Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Protected Friend WithEvents grpColourScheme As NETXP.Controls.XPGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents printDoc_Format1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents cmdBCFont As VbPowerPack.ImageButton
    Friend WithEvents cmdTitleFont As VbPowerPack.ImageButton
    Friend WithEvents numF2BCSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF2TitleSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents numF2ShopNameSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF2ContactPsnSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF2ContactTelSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF2AddressSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmdF2BC_Font As VbPowerPack.ImageButton
    Friend WithEvents cmdF2Text_Font As VbPowerPack.ImageButton
    Friend WithEvents tbxF2BarcodeFont As System.Windows.Forms.TextBox
    Friend WithEvents tbxF2BCSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxF2BC_FontStyle As System.Windows.Forms.TextBox
    Friend WithEvents tbxF2TextFont As System.Windows.Forms.TextBox
    Friend WithEvents tbxF2TextSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxF2Text_FontStyle As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmdView As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents numF2_lblHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF2_lblWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSep5 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents numF2L3_StartPos_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF2RowSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cmbF2TextAlign As System.Windows.Forms.ComboBox
    Friend WithEvents numF2L2_StartPos_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numF2L1_StartPos_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numF2L1_StartPos_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbF2BCAlign As System.Windows.Forms.ComboBox
    Friend WithEvents tabFormat2_Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents numF2LabelsPerPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numF1LabelsPerPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents printDoc_Format2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numF2TagSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chbF1ShowTitle As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chbF1ShowTagNo As NETXP.Controls.XPCheckBox
    Friend WithEvents cmdRestoreDefaults As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdDefaultZoom As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PrintPrev_Labels As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents tbxF1BarcodeFont As System.Windows.Forms.TextBox
    Friend WithEvents tbxF1TitleFont As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrint As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxF1BC_FontStyle As System.Windows.Forms.TextBox
    Friend WithEvents tbxF1Title_FontStyle As System.Windows.Forms.TextBox
    Friend WithEvents tbxF1BCSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxF1TitleSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF1L1_StartPos_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdZoomMinus As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents numF1L1_StartPos_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF1TitleSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF1L2_StartPos_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents numF1L3_StartPos_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numF1LabelHorSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdlblZoom As NETXP.Controls.Bars.CommandBarLabelItem
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmdZoomPlus As NETXP.Controls.Bars.CommandBarButtonItem
End Class
