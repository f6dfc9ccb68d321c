' Builds and shows the rental-transaction and revenue reports from the store database, using OleDb
' queries and Crystal Reports. Each report method runs the same sequence. It clears the DataSet
' tables it uses, then fills VJ_STORE_INFO and one view table through a single OleDbDataAdapter
' whose command text is swapped between queries. It then binds the whole DS_AllVideoJunky1 to a
' new report and passes that report to ShowReport. On an empty view table it shows an error box
' instead and resets pgbar1 to 0. All methods share DS_AllVideoJunky1, VJDBConn, pgbar1 and
' panelProgress.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Fields "

#End Region

#Region " Public Reports "

#Region " Rental Transactions "

    ''' <summary>
    ''' Loads every rental line item with its transaction header, customer, item and category, then
    ''' binds it to rpt_RentalTrans_AllTransactionsByDate. The SQL has no WHERE or ORDER BY, so the
    ''' whole history is loaded and the query imposes no order.
    ''' </summary>
    Private Sub Report_AllRentalTransactionsbyDate()

        ' Clearing first matters because DataAdapter.Fill adds to the rows already in a table.
        ' Without it, rows left by an earlier run would still be in the tables the report reads.
        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Me.DS_AllVideoJunky1.vw_RentalTransactions.Clear()

        ' One adapter serves both queries: the constructor builds its SelectCommand on VJDBConn,
        ' and later only CommandText is replaced. Fill opens the connection itself if it is closed
        ' and closes it again afterwards.
        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        ' The pgbar1 values are fixed milestones (30, 60, 80, 100), not measured progress.
        pgbar1.Value = 30

        ' Every join is INNER, so a line item drops out when its header, customer, rental item,
        ' item header or category row is missing. Jet needs the nested parentheses to join more
        ' than two tables. Each row is one rented item, so a transaction with three items appears
        ' three times, with the same TAX_AMT and TOTAL_AMOUNT on each row.
        ssql = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.TITLE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
                "VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, VJ_RENTAL_TRANS_ITEMS.LATE_FEE, VJ_RENTAL_TRANS_HEADER.CUST_REF, " & _
                "VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, " & _
                "VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
                "VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, " & _
                "VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
                "VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                " FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF=VJ_CUSTOMERS.CUST_REF) " & _
                "INNER JOIN ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID=VJ_RENTAL_CATEGORIES.CATEGORY_ID) " & _
                "INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID=VJ_RENTAL_ITEMS.ITEM_ID) ON " & _
                "VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID) ON " & _
                "VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID=VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID "

        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_RentalTransactions)

        pgbar1.Value = 60

        ' Only the view table is tested; the report still opens when VJ_STORE_INFO is empty.
        If DS_AllVideoJunky1.vw_RentalTransactions.Rows.Count > 0 Then

            Dim rpt As New rpt_RentalTrans_AllTransactionsByDate

            pgbar1.Value = 80
            ' The whole DataSet is passed, so the report can read both VJ_STORE_INFO and its view
            ' table.
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            ' The progress panel is hidden before the report is handed over, and Refresh repaints
            ' the bar at once.
            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, True)

        Else

            ' An empty result gets an error icon, and the bar is reset so the next run starts from
            ' 0.
            MessageBox.Show("No Rental Transactions Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Runs exactly the same query and tables as Report_AllRentalTransactionsbyDate and differs
    ''' only in the report class it binds. A change to this SQL or to vw_RentalTransactions must
    ''' therefore be made in both methods.
    ''' </summary>
    Private Sub Report_AllRentalTransactionsbyCustomer()

        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Me.DS_AllVideoJunky1.vw_RentalTransactions.Clear()

        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        pgbar1.Value = 30

        ssql = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.TITLE, " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, " & _
                "VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, VJ_RENTAL_TRANS_ITEMS.LATE_FEE, VJ_RENTAL_TRANS_HEADER.CUST_REF, " & _
                "VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, " & _
                "VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
                "VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, " & _
                "VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
                "VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                " FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF=VJ_CUSTOMERS.CUST_REF) " & _
                "INNER JOIN ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID=VJ_RENTAL_CATEGORIES.CATEGORY_ID) " & _
                "INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID=VJ_RENTAL_ITEMS.ITEM_ID) ON " & _
                "VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID) ON " & _
                "VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID=VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID "

        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_RentalTransactions)

        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_RentalTransactions.Rows.Count > 0 Then

            Dim rpt As New rpt_RentalTrans_AllTransactionsByCustomer

            pgbar1.Value = 80
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, True)

        Else

            MessageBox.Show("No Rental Transactions Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If

    End Sub

#End Region

#Region " Revenue Reports "

#Region " Profits on Sales "

    ''' <summary>
    ''' Produces one row per RENTL_ID, with ITEM_COST and TOTAL_INCOME summed over all copies of
    ''' that title.
    ''' </summary>
    Private Sub Report_Revenue_TotalProfitByTitle()

        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Me.DS_AllVideoJunky1.vw_ProfitOnTitles.Clear()

        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        pgbar1.Value = 30

        ' The LEFT JOIN keeps titles that have no VJ_RENTAL_ITEMS rows, and for those Sum returns
        ' Null rather than 0. Example: copies costing 50 and 30 and earning 20 and 45 give
        ' TOTAL_COST 80 and TOTAL_INCOME 65. Jet requires TITLE, GENRE and CREATED_DTE in GROUP BY
        ' because they are selected without an aggregate.
        ssql = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEM_HEADER.TITLE, Sum(VJ_RENTAL_ITEMS.ITEM_COST) AS TOTAL_COST, " & _
                "Sum(VJ_RENTAL_ITEMS.TOTAL_INCOME) AS TOTAL_INCOME, " & _
                "VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.CREATED_DTE " & _
                " FROM VJ_RENTAL_ITEM_HEADER LEFT JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID " & _
                " GROUP BY VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEM_HEADER.TITLE, " & _
                "VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.CREATED_DTE"

        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_ProfitOnTitles)

        pgbar1.Value = 60

        ' Because of the LEFT JOIN, a title with no copies still yields a row, so this test passes
        ' whenever VJ_RENTAL_ITEM_HEADER has any rows.
        If DS_AllVideoJunky1.vw_ProfitOnTitles.Rows.Count > 0 Then

            Dim rpt As New rpt_Revenue_TotalProfitByTitle

            pgbar1.Value = 80
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, False)

        Else

            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Loads the same rows as Report_Revenue_TotalProfitByTitle into the same table and binds a
    ''' different report. The SQL has no ORDER BY, so the profit ordering does not come from the
    ''' query.
    ''' </summary>
    Private Sub Report_Revenue_TotalProfitByTitleSortedByProfit()

        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Me.DS_AllVideoJunky1.vw_ProfitOnTitles.Clear()

        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        pgbar1.Value = 30

        ssql = "SELECT VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEM_HEADER.TITLE, Sum(VJ_RENTAL_ITEMS.ITEM_COST) AS " & _
                "TOTAL_COST, Sum(VJ_RENTAL_ITEMS.TOTAL_INCOME) AS TOTAL_INCOME, " & _
                "VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.CREATED_DTE " & _
                " FROM VJ_RENTAL_ITEM_HEADER LEFT JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID " & _
                " GROUP BY VJ_RENTAL_ITEM_HEADER.RENTL_ID, VJ_RENTAL_ITEM_HEADER.TITLE, " & _
                "VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.CREATED_DTE"

        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_ProfitOnTitles)

        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_ProfitOnTitles.Rows.Count > 0 Then

            Dim rpt As New rpt_Revenue_TotalProfitByTitle_SortedByProfit

            pgbar1.Value = 80
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, False)

        Else

            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If

    End Sub


    ''' <summary>
    ''' Lists each copy rather than each title, giving its cost and total income beside the title
    ''' and genre from its header.
    ''' </summary>
    Private Sub Report_Revenue_TotalProfitByRentalItemsSortedByTitle()

        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Me.DS_AllVideoJunky1.vw_ProfitOnRentals.Clear()

        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        pgbar1.Value = 30

        ' No grouping here: the result has one row per copy. Each title without copies adds one
        ' row whose ITEM_ID, ITEM_REF, ITEM_COST and TOTAL_INCOME are Null. Example: a title with
        ' three copies gives three rows, and a title with none gives one.
        ssql = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                "VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEM_HEADER.GENRE " & _
                " FROM VJ_RENTAL_ITEM_HEADER LEFT JOIN VJ_RENTAL_ITEMS ON " & _
                "VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID"

        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_ProfitOnRentals)

        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_ProfitOnRentals.Rows.Count > 0 Then

            Dim rpt As New rpt_Revenue_TotalProfitByRentals_SortedByTitle

            pgbar1.Value = 80
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, False)

        Else

            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Same query and table as Report_Revenue_TotalProfitByRentalItemsSortedByTitle, bound to
    ''' rpt_Revenue_TotalProfitByRentals_SortedByProfit; the SQL itself sets no order.
    ''' </summary>
    Private Sub Report_Revenue_TotalProfitByRentalItemsSortedByProfit()

        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        Me.DS_AllVideoJunky1.vw_ProfitOnRentals.Clear()

        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        pgbar1.Value = 30

        ssql = "SELECT VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_ITEM_HEADER.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                "VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEM_HEADER.GENRE " & _
                " FROM VJ_RENTAL_ITEM_HEADER LEFT JOIN VJ_RENTAL_ITEMS ON " & _
                "VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID"

        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_ProfitOnRentals)

        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_ProfitOnRentals.Rows.Count > 0 Then

            Dim rpt As New rpt_Revenue_TotalProfitByRentals_SortedByProfit

            pgbar1.Value = 80
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, False)

        Else

            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If

    End Sub

#End Region

#Region " Income Statement "

    ''' <summary>
    ''' Totals income from five sources, each reduced to INCOME_DATE, TYPE, CATEGORY and TOTAL so
    ''' that all of them fit vw_Revenue_IncomeStatement.
    ''' </summary>
    Private Sub Report_Revenue_IncomeStatementbyDate_Today()

        Me.DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        ' Only these two tables are cleared. Other view tables keep whatever earlier reports
        ' loaded and stay in the DataSet that is handed to the report.
        Me.DS_AllVideoJunky1.vw_Revenue_IncomeStatement.Clear()

        Dim VJ_QUERYDataAdapter As OleDbDataAdapter
        Dim ssql As String = "SELECT * FROM VJ_STORE_INFO"

        VJ_QUERYDataAdapter = New OleDbDataAdapter(ssql, VJDBConn)
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.VJ_STORE_INFO)

        ' In the query below, a Null CUST_TYPE is labelled 'Undefined Customer Types', and the IIf
        ' is repeated in GROUP BY because Jet cannot group on an alias. Fines count only when PAID
        ' is True, and PAID is grouped so that HAVING can test it. A CONTRCT_CUST that is not True
        ' goes to 'Cash Customers'. A PAYMENT_TYPE other than 'Cash' or 'Contract' appears in
        ' neither rental branch.
        pgbar1.Value = 30

        'This new query uses UNION to put all the queries into one table.
        ssql = "SELECT VJ_PROD_SALES_HEADER.SALE_DATE AS INCOME_DATE, ('Product Sales') AS TYPE, " & _
                "VJ_PROD_SALES_ITEMS.PROD_TYPE AS CATEGORY, Sum(VJ_PROD_SALES_ITEMS.LINETOTAL) AS TOTAL " & _
                " FROM VJ_PROD_SALES_HEADER INNER JOIN VJ_PROD_SALES_ITEMS " & _
                "ON VJ_PROD_SALES_HEADER.SALE_ID=VJ_PROD_SALES_ITEMS.SALE_ID " & _
                " GROUP BY VJ_PROD_SALES_HEADER.SALE_DATE, ('Product Sales'), VJ_PROD_SALES_ITEMS.PROD_TYPE " & _
                " HAVING (((VJ_PROD_SALES_HEADER.SALE_DATE)>Date())) " & _
                " UNION  " & _
                "SELECT VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE AS INCOME_DATE, ('Contract Payments') AS TYPE, " & _
                "IIf(IsNull([CUST_TYPE]),'Undefined Customer Types',[CUST_TYPE]) AS CATEGORY, " & _
                "Sum(VJ_CONTRACT_PAYMENT_TRANS.AMOUNT_PAID) AS TOTAL " & _
                " FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PAYMENT_TRANS " & _
                "ON VJ_CUSTOMERS.CUST_REF = VJ_CONTRACT_PAYMENT_TRANS.CUST_REF " & _
                " GROUP BY VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE, ('Contract Payments'), " & _
                "IIf(IsNull([CUST_TYPE]),'Undefined Customer Types',[CUST_TYPE]) " & _
                " HAVING (((VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE)>Date())) " & _
                " UNION  " & _
                "SELECT VJ_RENTAL_TRANS_FINES.PAID_DATE AS INCOME_DATE, ('Fines') AS TYPE, " & _
                "IIf([CONTRCT_CUST]=True,'Contract Customers','Cash Customers') AS CATEGORY, " & _
                "Sum(VJ_RENTAL_TRANS_FINES.FINE_AMNT) AS TOTAL " & _
                " FROM VJ_RENTAL_TRANS_FINES INNER JOIN VJ_CUSTOMERS " & _
                "ON VJ_RENTAL_TRANS_FINES.CUST_REF=VJ_CUSTOMERS.CUST_REF " & _
                " GROUP BY VJ_RENTAL_TRANS_FINES.PAID_DATE, ('Fines'), " & _
                "IIf([CONTRCT_CUST]=True,'Contract Customers','Cash Customers'), " & _
                "VJ_RENTAL_TRANS_FINES.PAID " & _
                " HAVING (((VJ_RENTAL_TRANS_FINES.PAID_DATE)>Date()) AND ((VJ_RENTAL_TRANS_FINES.PAID)=True)) " & _
                " UNION  " & _
                "SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE AS INCOME_DATE, ('Cash Rentals') AS TYPE, " & _
                "VJ_RENTAL_ITEMS.ITEM_TYPE AS CATEGORY, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL " & _
                " FROM VJ_RENTAL_TRANS_HEADER INNER JOIN (VJ_RENTAL_TRANS_ITEMS " & _
                "INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = " & _
                "VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                " WHERE (((VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE)='Cash')) " & _
                " GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, ('Cash Rentals'), VJ_RENTAL_ITEMS.ITEM_TYPE " & _
                " HAVING (((VJ_RENTAL_TRANS_HEADER.RENTED_DTE)>Date())) " & _
                " UNION  " & _
                "SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE AS INCOME_DATE, ('Contract Rentals') AS TYPE, " & _
                "VJ_RENTAL_ITEMS.ITEM_TYPE AS CATEGORY, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL " & _
                " FROM VJ_RENTAL_TRANS_HEADER INNER JOIN (VJ_RENTAL_TRANS_ITEMS " & _
                "INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = " & _
                "VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = " & _
                "VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                " WHERE (((VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE)='Contract')) " & _
                " GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, ('Contract Rentals'), VJ_RENTAL_ITEMS.ITEM_TYPE " & _
                " HAVING (((VJ_RENTAL_TRANS_HEADER.RENTED_DTE)>Date()));"

        ' Every branch keeps values greater than Date(), which is today at midnight. A value
        ' stamped today at 10:15, or any later day, is kept, while a date-only value for today
        ' equals Date() and is dropped. Grouping uses the full date-time, so entries at different
        ' times on one day give separate rows.
        VJ_QUERYDataAdapter.SelectCommand.CommandText = ssql
        ' UNION drops identical rows. Each branch carries its own TYPE literal, so only rows
        ' inside one branch could match, and GROUP BY already makes those unique. The HAVING
        ' conditions test only grouped columns, so they filter like WHERE.
        VJ_QUERYDataAdapter.Fill(Me.DS_AllVideoJunky1.vw_Revenue_IncomeStatement)

        pgbar1.Value = 60

        ' When no branch returns a row, the 'No data Found!' path runs and no statement is opened.
        If DS_AllVideoJunky1.vw_Revenue_IncomeStatement.Rows.Count > 0 Then

            Dim rpt As New rpt_Revenue_IncomeStatement

            pgbar1.Value = 80
            rpt.SetDataSource(DS_AllVideoJunky1)

            pgbar1.Value = 100

            panelProgress.Visible = False
            pgbar1.Refresh()

            ShowReport(rpt, True)

        Else

            MessageBox.Show("No data Found!", "Video Junky: Report Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0

            panelProgress.Visible = False
            pgbar1.Refresh()

        End If

    End Sub

#End Region

#End Region

#End Region

End Class
