' Declares the state and on-screen parts of a Windows Forms window for renting items out to a
' customer. These include customer detail labels, list views with title, tag number, days, return
' date, unit price and line cost columns, payment type radio buttons, tender and change fields,
' OLE DB data objects, two timers and two print documents. The constructor's only step is
' InitializeComponent, and every control field below is Nothing until it is assigned. Dispose
' frees the component container before passing control to the base form. Option Strict On covers
' the whole file, so narrowing conversions and late binding have to be written out explicitly.
#Region " Options "
Option Strict On
#End Region

#Region " Imports "
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
#End Region

Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend rather than Private, so other code in the same assembly can set the customer
    ''' reference on a form instance. It stays at the Integer default of 0 until something assigns
    ''' it.
    ''' </summary>
    Friend CustRef As Integer
    Private PaymentType As String
    ''' <summary>
    ''' This is the only flag here that starts as True. HasCommentShown starts False, and the other
    ''' fields start at their type defaults.
    ''' </summary>
    Private ApplyDiscount As Boolean = True
    Private m_Bitmap As System.Drawing.Bitmap
    ''' <summary>
    ''' Double defaults to 0, so the tax value reads as zero until it is assigned.
    ''' </summary>
    Private TaxValue As Double
    Private HasCommentShown As Boolean = False
    ''' <summary>
    ''' Held as a String, not a number. It starts as Nothing, which is distinct from any assigned
    ''' string.
    ''' </summary>
    Private RentalTransId As String
    ''' <summary>
    ''' Starts at -1 instead of the Integer default of 0, so any zero or positive value differs from
    ''' the starting state.
    ''' </summary>
    Private LineNo As Integer = -1
    Private tempval As Double

#Region " Windows Form Designer Code "

    ''' <summary>
    ''' InitializeComponent has to run before any control field is used. Until then, every
    ''' WithEvents field below is still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Follows the standard Dispose(Boolean) pattern. A disposing value of True means an explicit
    ''' Dispose call, and False means the finalizer path.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, because on the finalizer
        ' path they may already have been finalized. AndAlso stops the check before components is
        ' touched if it is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always releases its own window handle and
        ' resources even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container for components that must be disposed along with the form. It can be Nothing, which
    ''' is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods declared with a Handles clause attach automatically whenever
    ''' one of these fields is assigned. Replacing a field detaches the handlers from the old object
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdnew As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSurname As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblCellNumber As System.Windows.Forms.Label
    Friend WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents imgList_Icons As System.Windows.Forms.ImageList
    Friend WithEvents colmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmTagNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdAddItem As NETXP.Controls.XPButton
    Friend WithEvents colmItemType As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdAddItem2 As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdCancel2 As NETXP.Controls.XPButton
    Friend WithEvents cntxtMnuGrid As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuRemoveItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddItem As System.Windows.Forms.MenuItem
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdSep6 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdSep7 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbxTender As System.Windows.Forms.TextBox
    Friend WithEvents tbxChange As System.Windows.Forms.Label
    Friend WithEvents lblContractCust As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents tbxTagNo As System.Windows.Forms.TextBox
    Friend WithEvents grpEnterTagNo As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdFindnAdd As VbPowerPack.ImageButton
    Friend WithEvents colmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents colmSurname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmDays As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmReturnDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblTaxValue As System.Windows.Forms.Label
    Friend WithEvents rdoPayNow As System.Windows.Forms.RadioButton
    Friend WithEvents imgList_Customers As System.Windows.Forms.ImageList
    Friend WithEvents lblCurrRentals As System.Windows.Forms.Label
    Friend WithEvents lblDueNow As System.Windows.Forms.Label
    Friend WithEvents rdoCash As System.Windows.Forms.RadioButton
    Friend WithEvents cmdbarTools As NETXP.Controls.Bars.CommandBar
    Friend WithEvents rdoContract As System.Windows.Forms.RadioButton
    Friend WithEvents lstviewAuth_Renters As System.Windows.Forms.ListView
    Friend WithEvents rdoCreditCard As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPayOnReturn As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdProcess As VbPowerPack.ImageButton
    Friend WithEvents cmdEditCust As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents tbxReturnRemarks As System.Windows.Forms.TextBox
    Friend WithEvents grpCurrBalance As NETXP.Controls.XPGroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents grpPassword As NETXP.Controls.XPGroupBox
    Friend WithEvents grpCurrentRentals As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdSep4 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents grpPaymentType As NETXP.Controls.XPGroupBox
    Friend WithEvents grpReturnRemarks As NETXP.Controls.XPGroupBox
    Friend WithEvents lblCurrBalance As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpReturnDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblRentalDays As System.Windows.Forms.Label
    Friend WithEvents grpReturnOptions As NETXP.Controls.XPGroupBox
    Friend WithEvents lblNewBal As System.Windows.Forms.Label
    Friend WithEvents tbxNewBal As System.Windows.Forms.Label
    Friend WithEvents grpTotals As NETXP.Controls.XPGroupBox
    Friend WithEvents tbxPrice As System.Windows.Forms.TextBox
    Friend WithEvents grpTender As NETXP.Controls.XPGroupBox
    ''' <summary>
    ''' The adapter, select command and connection are separate fields, so a query run through the
    ''' adapter depends on all three being assigned and linked before it executes.
    ''' </summary>
    Friend WithEvents OleDbDA_BookingCheck As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents grpContractCust As NETXP.Controls.XPGroupBox
    Friend WithEvents cmdPayContract As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdViewFines As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents colmUnitPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colmLineCost As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A PrintDocument raises its PrintPage event for each page when Print is called, so any
    ''' receipt or fines output comes from the PrintPage handlers.
    ''' </summary>
    Friend WithEvents printDoc_ViewFines As System.Drawing.Printing.PrintDocument
    Friend WithEvents lstviewRentals As System.Windows.Forms.ListView
    Friend WithEvents imgCust As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True. A handler can
    ''' therefore update labels directly without marshalling calls.
    ''' </summary>
    Friend WithEvents timer_Balance As System.Windows.Forms.Timer
    Friend WithEvents cmdSep3 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents lblContractPlan As System.Windows.Forms.Label
    Friend WithEvents cmdViewAuthRenters As VbPowerPack.ImageButton
    Friend WithEvents ImgViewAuthRenters As NETXP.Components.ImageStore
    Friend WithEvents ImgCloseAuthRenters As NETXP.Components.ImageStore
    Friend WithEvents timer_RentalsDueNow As System.Windows.Forms.Timer
    Friend WithEvents lblCustType As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblDisc As System.Windows.Forms.Label
    Friend WithEvents colmCell As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents colmPG As System.Windows.Forms.ColumnHeader
    Friend WithEvents printDoc_Receipt As System.Drawing.Printing.PrintDocument
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents chbPrintReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents cmdPayFines As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents Label13 As System.Windows.Forms.Label

#End Region

End Class
