Partial Class frmUsers_CreateUser
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private AddPhoto As frmCustomer_CapPhoto
    Public FormRef As String
    Public FormNum As String
    Private m_Bitmap As System.Drawing.Bitmap

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents grpUserDetails As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Public WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chbCreateCust As NETXP.Controls.XPCheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabCustomers As System.Windows.Forms.TabPage
    Friend WithEvents tabRentalItems As System.Windows.Forms.TabPage
    Friend WithEvents tabTransactions As System.Windows.Forms.TabPage
    Friend WithEvents tabTools As System.Windows.Forms.TabPage
    Friend WithEvents tabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents chbEditCustWhishlist As NETXP.Controls.XPCheckBox
    Friend WithEvents chbNewCustWhishlist As NETXP.Controls.XPCheckBox
    Friend WithEvents chbDeleteFines As NETXP.Controls.XPCheckBox
    Friend WithEvents chbPayFines As NETXP.Controls.XPCheckBox
    Friend WithEvents grpPermissions As NETXP.Controls.XPGroupBox
    Friend WithEvents BlendPanel8 As VbPowerPack.BlendPanel
    Friend WithEvents chbCustomerTypes As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel7 As VbPowerPack.BlendPanel
    Friend WithEvents BlendPanel6 As VbPowerPack.BlendPanel
    Friend WithEvents chbManageGenres As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel5 As VbPowerPack.BlendPanel
    Friend WithEvents chbRevenue As NETXP.Controls.XPCheckBox
    Friend WithEvents chbViewTransfers As NETXP.Controls.XPCheckBox
    Friend WithEvents chbTrans As NETXP.Controls.XPCheckBox
    Friend WithEvents chbReserve As NETXP.Controls.XPCheckBox
    Friend WithEvents chbRentals As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCust As NETXP.Controls.XPCheckBox
    Friend WithEvents chbUnreturnRental As NETXP.Controls.XPCheckBox
    Friend WithEvents chbVoidRenTrans As NETXP.Controls.XPCheckBox
    Friend WithEvents chbTransferRentals As NETXP.Controls.XPCheckBox
    Friend WithEvents chbChangeDBPWds As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCompact As NETXP.Controls.XPCheckBox
    Friend WithEvents chbRestoreDB As NETXP.Controls.XPCheckBox
    Friend WithEvents chbBackupDB As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditUsers As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCreateUsers As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditPromo As NETXP.Controls.XPCheckBox
    Friend WithEvents chbViewEditComingSoon As NETXP.Controls.XPCheckBox
    Friend WithEvents chbAddComingSoonTitles As NETXP.Controls.XPCheckBox
    Friend WithEvents chbPlayTrailers As NETXP.Controls.XPCheckBox
    Friend WithEvents chbAutoMapTrailersnCovers As NETXP.Controls.XPCheckBox
    Friend WithEvents tabProducts As System.Windows.Forms.TabPage
    Friend WithEvents chbCreatePromo As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel9 As VbPowerPack.BlendPanel
    Friend WithEvents chbOptions As NETXP.Controls.XPCheckBox
    Friend WithEvents chbNewReservation As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditReservation As NETXP.Controls.XPCheckBox
    Friend WithEvents chbBulkReturns As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCustReturns As NETXP.Controls.XPCheckBox
    Friend WithEvents chbFastReturns As NETXP.Controls.XPCheckBox
    Friend WithEvents chbNewRenTrans As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel4 As VbPowerPack.BlendPanel
    Friend WithEvents chbAddSuppliers As NETXP.Controls.XPCheckBox
    Friend WithEvents chbSwopRentalItem As NETXP.Controls.XPCheckBox
    Friend WithEvents chbChangeTagNo As NETXP.Controls.XPCheckBox
    Friend WithEvents chbMoveRenCat As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditRental As NETXP.Controls.XPCheckBox
    Friend WithEvents chbViewEditSuppliers As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents chbManageProductTypes As NETXP.Controls.XPCheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chbRentalTypes As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCreateRenCat As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditRenCat As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCreateRental As NETXP.Controls.XPCheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents chbAddProducts As NETXP.Controls.XPCheckBox
    Friend WithEvents chbViewEditProducts As NETXP.Controls.XPCheckBox
    Friend WithEvents chbAdjustStockLevels As NETXP.Controls.XPCheckBox
    Friend WithEvents chbReceiveStock As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditContractPlan As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCreateContractPlan As NETXP.Controls.XPCheckBox
    Friend WithEvents chbAdjustCustBal As NETXP.Controls.XPCheckBox
    Friend WithEvents chbPrintReceipts As NETXP.Controls.XPCheckBox
    Friend WithEvents chbContractPayments As NETXP.Controls.XPCheckBox
    Friend WithEvents chbEditCust As NETXP.Controls.XPCheckBox
    Friend WithEvents chbNewSale As NETXP.Controls.XPCheckBox
    Friend WithEvents chbVoidSale As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents chbPrintBClbls As NETXP.Controls.XPCheckBox
    Friend WithEvents chbLockVJ As NETXP.Controls.XPCheckBox
    Friend WithEvents chbImportRentalData As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxSurname As System.Windows.Forms.TextBox
    Friend WithEvents chbVjErrViewer As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCheckBirthdays As NETXP.Controls.XPCheckBox
    Friend WithEvents tbxUsername As System.Windows.Forms.TextBox
    Friend WithEvents chbRegFingerprint As NETXP.Controls.XPCheckBox
    Friend WithEvents BlendPanel3 As VbPowerPack.BlendPanel
    Friend WithEvents chbSendSMS As NETXP.Controls.XPCheckBox
    Friend WithEvents chbReadSMS As NETXP.Controls.XPCheckBox
    Friend WithEvents chbCreateSMSTemplates As NETXP.Controls.XPCheckBox
    Friend WithEvents ctxtmnu_General As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxtmnu_Customers As System.Windows.Forms.ContextMenu
    Friend WithEvents chbImportCustData As NETXP.Controls.XPCheckBox
    Friend WithEvents ctxtmnu_Rentals As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxtmnu_Products As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxtmnu_Trans As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxtmnu_Tools As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxtmnu_DB As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxtmnu_Reports As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuGen_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGen_UnSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCust_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCust_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRentals_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRentals_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents tbxPhotoPath As System.Windows.Forms.TextBox
    Friend WithEvents mnuProd_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProd_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTrans_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTrans_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDB_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDB_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReports_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReports_unSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents tbxPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdAddPhoto As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tabReports As System.Windows.Forms.TabPage
    Friend WithEvents chbFindRental As NETXP.Controls.XPCheckBox
End Class
