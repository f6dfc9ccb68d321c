' Builds Crystal Reports listing customer payments, balance adjustments, wish lists and rental
' stock, with one private method for each report. Each method clears the typed dataset tables it
' uses. It then fills the store details and the report's main table through a single
' OleDbDataAdapter whose command text is swapped between queries, moving pgbar1 to 30, 60, 80 and
' 100 as it goes. When the main table has rows, a new report object is bound to the whole
' DS_AllVideoJunky1 dataset and passed to ShowReport. Otherwise an error box appears and the bar
' goes back to 0. In both branches panelProgress is hidden at the end.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
#Region "Report Generating"
    '<summary>
    '===========================================================================================
    '   Customer Reports
    '===========================================================================================
    '</summary>
#Region "Customer Reports"

    Private Sub Report_ContractPymentsByCustomer()
        ' Fill adds rows to whatever a table already holds, so both tables are emptied first.
        ' Without this, rows from an earlier run of this report, or of another report sharing
        ' these tables, would show up again.
        DS_AllVideoJunky1.vw_ContractPaymentsByCustomer.Clear()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Dim ContractPaymentsByCust As rpt_Customers_ContractPaymentsByCust
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        ' The adapter's SelectCommand is created here on VJDBConn, and the next query reuses that
        ' command by replacing only its CommandText. Fill opens the connection if it is closed and
        ' closes it again afterwards, but leaves an already open connection open.
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        ' No exception handling surrounds the fills, so a failing query leaves the method before
        ' panelProgress is hidden or the bar reset.
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30


        'Fill Contract Payments Dataset
        strSQL = "SELECT * FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PAYMENT_TRANS ON VJ_CUSTOMERS.CUST_REF = VJ_CONTRACT_PAYMENT_TRANS.CUST_REF"
        daReport.SelectCommand.CommandText = strSQL
        ' The inner join keeps only payment rows whose CUST_REF matches a customer, so payments
        ' without a customer are not counted in the test below.
        daReport.Fill(DS_AllVideoJunky1.vw_ContractPaymentsByCustomer)
        pgbar1.Value = 60
        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_ContractPaymentsByCustomer.Rows.Count > 0 Then
            ' Only the payment table decides whether a report is built; an empty VJ_STORE_INFO
            ' still produces one.
            ContractPaymentsByCust = New rpt_Customers_ContractPaymentsByCust
            pgbar1.Value = 80
            ' The whole dataset is bound rather than a single table, so the report can read store
            ' details and payment rows together.
            ContractPaymentsByCust.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            Me.ShowReport(ContractPaymentsByCust, True)
        Else
            MessageBox.Show("No Contract Payments Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Putting the bar back to 0 instead of leaving it at 60 means the next report run
            ' starts from an empty bar.
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same SQL into the same table as Report_ContractPymentsByCustomer, with no ORDER BY,
    ''' so the two methods differ only in the report class they create and show.
    ''' </summary>
    Private Sub Report_ContractPymentsByDate()
        DS_AllVideoJunky1.vw_ContractPaymentsByCustomer.Clear()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Dim ContractPaymentsByDate As rpt_Customers_ContractPaymentsByDate
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        'Fill Contract Payments Dataset
        strSQL = "SELECT * FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PAYMENT_TRANS ON VJ_CUSTOMERS.CUST_REF = VJ_CONTRACT_PAYMENT_TRANS.CUST_REF"
        daReport.SelectCommand.CommandText = strSQL
        ' Any ordering by payment date is not produced by this query, which returns rows in
        ' whatever order the database gives.
        daReport.Fill(DS_AllVideoJunky1.vw_ContractPaymentsByCustomer)
        pgbar1.Value = 60

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_ContractPaymentsByCustomer.Rows.Count > 0 Then
            ContractPaymentsByDate = New rpt_Customers_ContractPaymentsByDate
            pgbar1.Value = 80
            ContractPaymentsByDate.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            Me.ShowReport(ContractPaymentsByDate, True)

        Else
            ' The message and reset steps mirror the by-customer method, so both leave the
            ' progress controls in the same state.
            MessageBox.Show("No Contract Payments Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' This lists balance adjustments joined to their customers. The data is filled into
    ''' DS_AllVideoJunky1; its two tables are cleared at the start with the customer dataset.
    ''' </summary>
    Private Sub Report_BalanceAdjByCustomer()
        Ds_Customers_AllCustomers1.VJ_CUSTOMERS.Clear()
        Ds_Customers_AllCustomers1.VJ_STORE_INFO.Clear()
        Ds_Customers_AllCustomers1.VJ_AUTH_RENTERS.Clear()
        Ds_Customers_AllCustomers1.VJ_RENTAL_TRANS_FINES.Clear()
        Ds_Customers_AllCustomers1.VJ_CUST_BALANCE_ADJUSTMENTS.Clear()
        Ds_Customers_AllCustomers1.VJ_CONTRACT_PAYMENT_TRANS.Clear()
        DS_AllVideoJunky1.vw_BalanceAdjustmentsByCustomer.Clear()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()

        Dim BalAdjByCustomer As rpt_Customers_BalanceAdjustmentsByCust
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        ' Store details are loaded first here too, so they are present even though the report may
        ' never be shown.
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30


        'Fill Balance Adjustments Dataset
        strSQL = "SELECT * FROM VJ_CUST_BALANCE_ADJUSTMENTS INNER JOIN VJ_CUSTOMERS ON VJ_CUST_BALANCE_ADJUSTMENTS.CUST_REF = VJ_CUSTOMERS.CUST_REF"
        daReport.SelectCommand.CommandText = strSQL
        ' The inner join drops any adjustment whose CUST_REF has no customer row. An adjustment
        ' row is repeated once for each matching customer, so duplicate CUST_REF values in
        ' VJ_CUSTOMERS would list it more than once.
        daReport.Fill(DS_AllVideoJunky1.vw_BalanceAdjustmentsByCustomer)
        pgbar1.Value = 60


        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_BalanceAdjustmentsByCustomer.Rows.Count > 0 Then
            BalAdjByCustomer = New rpt_Customers_BalanceAdjustmentsByCust
            pgbar1.Value = 80
            BalAdjByCustomer.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            Me.ShowReport(BalAdjByCustomer, True)
        Else
            MessageBox.Show("No Balance Adjustments Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    Private Sub Report_FullWishlistReportByRental()
        ' vw_Wishlists is cleared alongside the store details so a second run does not add its
        ' rows to those of the first.
        DS_AllVideoJunky1.vw_Wishlists.Clear()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Dim rptWishlistReportByRentals As rpt_Customers_WishlistByRentals
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        'Fill Wish Lists Dataset
        strSQL = "SELECT DISTINCT VJ_CUST_WISHLISTS.CUST_REF, VJ_CUST_WISHLISTS.TITLE, VJ_CUST_WISHLISTS.RENTL_ID, " & _
                                        " VJ_CUST_WISHLISTS.RENTAL_TYPE, " & _
                                        " (SELECT COUNT(VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS) FROM VJ_RENTAL_ITEMS WHERE ([VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS] = 'IN') AND " & _
                                        " ([VJ_RENTAL_ITEMS.RENTL_ID] = [VJ_CUST_WISHLISTS.RENTL_ID])) AS TOTAL_IN, " & _
                                        " (SELECT COUNT(VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS) FROM VJ_RENTAL_ITEMS WHERE " & _
                                        " ([VJ_RENTAL_ITEMS.RENTL_ID] = [VJ_CUST_WISHLISTS.RENTL_ID])) AS TOTAL_COPIES, VJ_CUST_WISHLISTS.WISHLIST_ID, " & _
                                        " VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, " & _
                                        " VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_EMAIL, VJ_CUSTOMERS.ACC_BAL, VJ_CUSTOMERS.ACC_STATUS " & _
                                        " FROM (VJ_CUST_WISHLISTS LEFT JOIN VJ_RENTAL_ITEMS ON VJ_CUST_WISHLISTS.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) INNER JOIN VJ_CUSTOMERS ON VJ_CUST_WISHLISTS.CUST_REF = VJ_CUSTOMERS.CUST_REF"
        ' The LEFT JOIN to VJ_RENTAL_ITEMS repeats each wish list row once per copy, and DISTINCT
        ' folds the copies back together because no per-copy column is selected. For example, a
        ' wished title with 3 copies, 2 of them IN, joins to 3 identical rows with TOTAL_IN 2 and
        ' TOTAL_COPIES 3, and DISTINCT leaves 1. A title with no copies keeps one row through the
        ' left join, and both counts are 0. COUNT on ITEM_RENTL_STATUS skips nulls, so copies
        ' without a status are left out of TOTAL_COPIES.
        daReport.SelectCommand.CommandText = strSQL
        ' The inner join to VJ_CUSTOMERS removes wish list entries whose CUST_REF has no customer,
        ' so they never reach vw_Wishlists.
        daReport.Fill(DS_AllVideoJunky1.vw_Wishlists)
        pgbar1.Value = 60

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_Wishlists.Rows.Count > 0 Then
            rptWishlistReportByRentals = New rpt_Customers_WishlistByRentals
            pgbar1.Value = 80
            rptWishlistReportByRentals.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            Me.ShowReport(rptWishlistReportByRentals, True)

        Else
            MessageBox.Show("No wish lists Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

#End Region

    '<summary>
    '===========================================================================================
    '   Rentals Reports
    '===========================================================================================
    '</summary>
#Region "Rentals Reports"


    Private Sub Report_AllTitels()
        ' Three tables are cleared because this report reads raw header and category rows rather
        ' than a joined view.
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.VJ_RENTAL_CATEGORIES.Clear()
        DS_AllVideoJunky1.VJ_RENTAL_ITEM_HEADER.Clear()
        Dim AllTitles As rpt_Rentals_AllTitles
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30
        'Fill Rentals Dataset
        strSQL = "SELECT * FROM VJ_RENTAL_ITEM_HEADER"
        daReport.SelectCommand.CommandText = strSQL
        ' Headers are loaded as stored, without a join, so titles whose category is missing are
        ' still included here.
        daReport.Fill(DS_AllVideoJunky1.VJ_RENTAL_ITEM_HEADER)

        pgbar1.Value = 60
        strSQL = "SELECT * FROM VJ_RENTAL_CATEGORIES "
        daReport.SelectCommand.CommandText = strSQL
        ' Categories are filled into their own table with no progress step, so the bar stays at 60
        ' until the report object is created.
        daReport.Fill(DS_AllVideoJunky1.VJ_RENTAL_CATEGORIES)

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.VJ_RENTAL_ITEM_HEADER.Rows.Count > 0 Then
            AllTitles = New rpt_Rentals_AllTitles
            pgbar1.Value = 80
            AllTitles.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ' ShowReport is passed False here, as in Report_AllRentalItems and
            ' Report_AllRentalItemsByRentalNumber, and True in the other methods of this file.
            Me.ShowReport(AllTitles, False)
        Else
            MessageBox.Show("No Titles Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    Private Sub Report_AllRentalItems()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        ' vw_RentalItems is shared by the four rental item methods below, each clearing it before
        ' refilling.
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        Dim AllTitles As rpt_Rentals_AllRentals
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30
        'Fill Rentals Dataset
        strSQL = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
            " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
            " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
            " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
            " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
            " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
            " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
            " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) "
        ' The inner join drops headers whose CATEGORY_ID has no category. The outer join then
        ' keeps headers with no copies. A header with 2 copies gives 2 rows, and one with no
        ' copies gives 1 row whose VJ_RENTAL_ITEMS columns are all null, including TITLE and
        ' RENTL_ID, since both are taken from the items table.
        daReport.SelectCommand.CommandText = strSQL
        daReport.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            AllTitles = New rpt_Rentals_AllRentals
            pgbar1.Value = 80
            AllTitles.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            Me.ShowReport(AllTitles, False)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    Private Sub Report_AllRentalItemsByDateCreated()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        ' Cleared on each run because it shares vw_RentalItems with the other rental item reports.
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        Dim AllTitles As rpt_Rentals_AllRentalsByDateCreated
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30
        'Fill Rentals Dataset
        strSQL = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
            " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
            " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
            " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
            " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
            " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
            " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
            " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) "
        ' The SQL is the same as in Report_AllRentalItems and has no ORDER BY. Any ordering by
        ' CREATED_DTE, which comes from the header table and so is present even on rows without
        ' copies, is not produced by this query.
        daReport.SelectCommand.CommandText = strSQL
        daReport.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            AllTitles = New rpt_Rentals_AllRentalsByDateCreated
            pgbar1.Value = 80
            AllTitles.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ' Unlike Report_AllRentalItems, which shows the same data, this call passes True to
            ' ShowReport.
            Me.ShowReport(AllTitles, True)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    Private Sub Report_AllRentalItemsByCategory()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        Dim AllTitles As rpt_Rentals_AllRentalsByCategory
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30
        'Fill Rentals Dataset
        strSQL = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
            " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
            " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
            " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
            " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
            " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
            " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
            " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) "
        ' RENTL_CATEGORY and CATEGORY_ID come from the categories table through the inner join, so
        ' every row carries them even when its item columns are null.
        daReport.SelectCommand.CommandText = strSQL
        daReport.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            AllTitles = New rpt_Rentals_AllRentalsByCategory
            pgbar1.Value = 80
            AllTitles.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ' The flag passed to ShowReport matches the by-date method, not the plain listing.
            Me.ShowReport(AllTitles, True)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    Private Sub Report_AllRentalItemsByRentalNumber()
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        Dim AllTitles As rpt_Rentals_AllRentalsByRentalNumber
        Dim strSQL As String
        Dim daReport As OleDbDataAdapter

        'Fill Store Info Dataset
        strSQL = "SELECT * FROM VJ_STORE_INFO"
        daReport = New OleDbDataAdapter(strSQL, VJDBConn)
        daReport.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30
        'Fill Rentals Dataset
        strSQL = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
            " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
            " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
            " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
            " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
            " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
            " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
            " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) "
        ' RENTL_ID is selected from VJ_RENTAL_ITEMS rather than the header, so rows for titles
        ' without copies carry a null RENTL_ID in this report as well.
        daReport.SelectCommand.CommandText = strSQL
        daReport.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        'Do we have any data in the dataset?  If so create the report and display
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            AllTitles = New rpt_Rentals_AllRentalsByRentalNumber
            pgbar1.Value = 80
            AllTitles.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100
            panelProgress.Visible = False
            pgbar1.Refresh()
            ' After a successful show, pgbar1 stays at 100 and is not reset; only the empty branch
            ' below puts it back to 0.
            Me.ShowReport(AllTitles, False)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub


#End Region
#End Region
End Class
