' Builds and shows the report manager's reports. RunReport shows a progress panel and, once
' DoesStoreInfoExist succeeds, dispatches on the report name to a builder routine or opens a
' customer or date-range picker form. The income-statement builders run OleDb queries over the
' shared connection VJDBConn into two tables of the typed dataset DS_AllVideoJunky1, bind that
' dataset to a Crystal Reports document and pass it to ShowReport. The contract-payments builder
' fills an untyped DataSet and hands it to a graph form. The builders move pgbar1 through fixed
' steps and hide panelProgress themselves before showing output or a "no data" message.
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Builds the income statement restricted to the last 30 days. Both target tables are cleared
    ''' first so that a second run starts from empty tables and does not add to rows left from the
    ''' previous run.
    ''' </summary>
    Private Sub Report_Revenue_IncomeStatementbyDate_Last30days()

        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_Revenue_IncomeStatement.Clear()

        Dim sql As String

        sql = "SELECT * FROM VJ_STORE_INFO"

        ' One adapter serves both queries; its SelectCommand is rewritten before the second Fill,
        ' so both reads go over the same VJDBConn connection.
        Dim adaLast_UPD_DTE As New OleDbDataAdapter(sql, VJDBConn)

        ' SetDataSource later receives the whole dataset, so the store row loaded here goes to the
        ' report along with the income rows.
        adaLast_UPD_DTE.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        ' RunReport set pgbar1.Maximum to 100, so these fixed values (30, 60, 80, 100) read as
        ' percentages.
        pgbar1.Value = 30

        ' Five SELECTs joined by UNION, each yielding INCOME_DATE, TYPE, CATEGORY and TOTAL. TYPE
        ' is a constant that labels the source: product sales by product type, contract payments
        ' by customer type (null shown as 'Undefined Customer Types'), paid fines only, split into
        ' contract and cash customers, and rentals split by PAYMENT_TYPE 'Cash' or 'Contract'.
        ' Rentals with any other payment type fall into neither branch. Each branch keeps only
        ' dates after Date()-30. For example, if today is the 31st, the cut-off is midnight on the
        ' 1st, and the comparison is strict.
        sql = "SELECT VJ_PROD_SALES_HEADER.SALE_DATE AS INCOME_DATE, ('Product Sales') AS TYPE, VJ_PROD_SALES_ITEMS.PROD_TYPE AS CATEGORY, Sum(VJ_PROD_SALES_ITEMS.LINETOTAL) AS TOTAL  FROM VJ_PROD_SALES_HEADER INNER JOIN VJ_PROD_SALES_ITEMS ON VJ_PROD_SALES_HEADER.SALE_ID=VJ_PROD_SALES_ITEMS.SALE_ID  GROUP BY VJ_PROD_SALES_HEADER.SALE_DATE, ('Product Sales'), VJ_PROD_SALES_ITEMS.PROD_TYPE  HAVING (((VJ_PROD_SALES_HEADER.SALE_DATE)>Date()-30))  UNION  SELECT VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE AS INCOME_DATE, ('Contract Payments') AS TYPE, IIf(IsNull([CUST_TYPE]),'Undefined Customer Types',[CUST_TYPE]) AS CATEGORY, Sum(VJ_CONTRACT_PAYMENT_TRANS.AMOUNT_PAID) AS TOTAL  FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PAYMENT_TRANS ON VJ_CUSTOMERS.CUST_REF = VJ_CONTRACT_PAYMENT_TRANS.CUST_REF  GROUP BY VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE, ('Contract Payments'), IIf(IsNull([CUST_TYPE]),'Undefined Customer Types',[CUST_TYPE])  HAVING (((VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE)>Date()-30))  UNION  SELECT VJ_RENTAL_TRANS_FINES.PAID_DATE AS INCOME_DATE, ('Fines') AS TYPE, IIf([CONTRCT_CUST]=True,'Contract Customers','Cash Customers') AS CATEGORY, Sum(VJ_RENTAL_TRANS_FINES.FINE_AMNT) AS TOTAL  FROM VJ_RENTAL_TRANS_FINES INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF=VJ_CUSTOMERS.CUST_REF  GROUP BY VJ_RENTAL_TRANS_FINES.PAID_DATE, ('Fines'), IIf([CONTRCT_CUST]=True,'Contract Customers','Cash Customers'), VJ_RENTAL_TRANS_FINES.PAID  HAVING (((VJ_RENTAL_TRANS_FINES.PAID_DATE)>Date()-30) AND ((VJ_RENTAL_TRANS_FINES.PAID)=True))  UNION  SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE AS INCOME_DATE, ('Cash Rentals') AS TYPE, VJ_RENTAL_ITEMS.ITEM_TYPE AS CATEGORY, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL  FROM VJ_RENTAL_TRANS_HEADER INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  WHERE (((VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE)='Cash'))  GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, ('Cash Rentals'), VJ_RENTAL_ITEMS.ITEM_TYPE  HAVING (((VJ_RENTAL_TRANS_HEADER.RENTED_DTE)>Date()-30))  UNION  SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE AS INCOME_DATE, ('Contract Rentals') AS TYPE, VJ_RENTAL_ITEMS.ITEM_TYPE AS CATEGORY, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL  FROM VJ_RENTAL_TRANS_HEADER INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  WHERE (((VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE)='Contract'))  GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, ('Contract Rentals'), VJ_RENTAL_ITEMS.ITEM_TYPE  HAVING (((VJ_RENTAL_TRANS_HEADER.RENTED_DTE)>Date()-30));"

        ' Only the command text changes; the adapter, its command and its connection are reused.
        adaLast_UPD_DTE.SelectCommand.CommandText = sql

        ' Because each branch carries its own TYPE label and is grouped by date and category,
        ' UNION's removal of duplicates does not merge rows from different sources.
        adaLast_UPD_DTE.Fill(DS_AllVideoJunky1.vw_Revenue_IncomeStatement)

        pgbar1.Value = 60

        ' Only the income table is tested. An empty result goes to the message branch instead of
        ' opening an empty report.
        If (DS_AllVideoJunky1.vw_Revenue_IncomeStatement.Rows.Count > 0) Then
            Dim rptDocument As rpt_Revenue_IncomeStatement = New rpt_Revenue_IncomeStatement()
            pgbar1.Value = 80

            ' The report binds to the dataset as a whole and reads the tables it needs by name, so
            ' the table names in DS_AllVideoJunky1 must stay as they are.
            rptDocument.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100

            ' The panel is hidden and the bar repainted before ShowReport, so the progress display
            ' is gone when the report opens.
            panelProgress.Visible = False

            pgbar1.Refresh()

            ShowReport(rptDocument, True)
        Else
            ' No rows: the user is told, and the bar is reset to 0 and the panel hidden, so the
            ' form returns to its idle look.
            MessageBox.Show("No data Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the 30-day version, with the same table clearing, adapter reuse and
    ''' empty-result handling, but the query has no date limits.
    ''' </summary>
    Private Sub Report_Revenue_IncomeStatementbyDate_All()

        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_Revenue_IncomeStatement.Clear()

        Dim sql As String

        sql = "SELECT * FROM VJ_STORE_INFO"

        Dim adaLast_UPD_DTE As New OleDbDataAdapter(sql, VJDBConn)

        adaLast_UPD_DTE.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        pgbar1.Value = 30

        ' The query matches the 30-day version except that every Date()-30 condition is removed.
        ' The fines branch still keeps only PAID = True rows, now as its sole HAVING condition.
        sql = "SELECT VJ_PROD_SALES_HEADER.SALE_DATE AS INCOME_DATE, ('Product Sales') AS TYPE, VJ_PROD_SALES_ITEMS.PROD_TYPE AS CATEGORY, Sum(VJ_PROD_SALES_ITEMS.LINETOTAL) AS TOTAL  FROM VJ_PROD_SALES_HEADER INNER JOIN VJ_PROD_SALES_ITEMS ON VJ_PROD_SALES_HEADER.SALE_ID=VJ_PROD_SALES_ITEMS.SALE_ID  GROUP BY VJ_PROD_SALES_HEADER.SALE_DATE, ('Product Sales'), VJ_PROD_SALES_ITEMS.PROD_TYPE  UNION  SELECT VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE AS INCOME_DATE, ('Contract Payments') AS TYPE, IIf(IsNull([CUST_TYPE]),'Undefined Customer Types',[CUST_TYPE]) AS CATEGORY, Sum(VJ_CONTRACT_PAYMENT_TRANS.AMOUNT_PAID) AS TOTAL  FROM VJ_CUSTOMERS INNER JOIN VJ_CONTRACT_PAYMENT_TRANS ON VJ_CUSTOMERS.CUST_REF = VJ_CONTRACT_PAYMENT_TRANS.CUST_REF  GROUP BY VJ_CONTRACT_PAYMENT_TRANS.LAST_UPD_DTE, ('Contract Payments'), IIf(IsNull([CUST_TYPE]),'Undefined Customer Types',[CUST_TYPE])  UNION  SELECT VJ_RENTAL_TRANS_FINES.PAID_DATE AS INCOME_DATE, ('Fines') AS TYPE, IIf([CONTRCT_CUST]=True,'Contract Customers','Cash Customers') AS CATEGORY, Sum(VJ_RENTAL_TRANS_FINES.FINE_AMNT) AS TOTAL  FROM VJ_RENTAL_TRANS_FINES INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_FINES.CUST_REF=VJ_CUSTOMERS.CUST_REF  GROUP BY VJ_RENTAL_TRANS_FINES.PAID_DATE, ('Fines'), IIf([CONTRCT_CUST]=True,'Contract Customers','Cash Customers'), VJ_RENTAL_TRANS_FINES.PAID  HAVING (VJ_RENTAL_TRANS_FINES.PAID = True)  UNION  SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE AS INCOME_DATE, ('Cash Rentals') AS TYPE, VJ_RENTAL_ITEMS.ITEM_TYPE AS CATEGORY, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL  FROM VJ_RENTAL_TRANS_HEADER INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  WHERE (((VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE)='Cash'))  GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, ('Cash Rentals'), VJ_RENTAL_ITEMS.ITEM_TYPE  UNION  SELECT VJ_RENTAL_TRANS_HEADER.RENTED_DTE AS INCOME_DATE, ('Contract Rentals') AS TYPE, VJ_RENTAL_ITEMS.ITEM_TYPE AS CATEGORY, Sum(VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE) AS TOTAL  FROM VJ_RENTAL_TRANS_HEADER INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID  WHERE (((VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE)='Contract'))  GROUP BY VJ_RENTAL_TRANS_HEADER.RENTED_DTE, ('Contract Rentals'), VJ_RENTAL_ITEMS.ITEM_TYPE "

        adaLast_UPD_DTE.SelectCommand.CommandText = sql

        adaLast_UPD_DTE.Fill(DS_AllVideoJunky1.vw_Revenue_IncomeStatement)

        pgbar1.Value = 60

        If (DS_AllVideoJunky1.vw_Revenue_IncomeStatement.Rows.Count > 0) Then
            Dim rptDocument As rpt_Revenue_IncomeStatement = New rpt_Revenue_IncomeStatement()
            pgbar1.Value = 80

            rptDocument.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100

            panelProgress.Visible = False

            pgbar1.Refresh()

            ShowReport(rptDocument, True)
        Else
            MessageBox.Show("No data Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Charts daily contract-payment totals for recent days as a line graph instead of a Crystal
    ''' report.
    ''' </summary>
    Private Sub Report_TotalContractPaymentsByDatePaid()
        Dim sql As String
        ' DateValue drops the time part, so all payments on one calendar day fall into one group.
        ' The >= test on whole dates covers 31 days: if today is the 31st, the 1st through the
        ' 31st are included. ORDER BY puts the points in date order for the graph.
        sql = "SELECT DateValue([LAST_UPD_DTE]) AS DateN, Sum(VJ_CONTRACT_PAYMENT_TRANS.AMOUNT_PAID) AS SumOfAMOUNT_PAID  FROM VJ_CONTRACT_PAYMENT_TRANS  GROUP BY DateValue([LAST_UPD_DTE])  HAVING (((DateValue([LAST_UPD_DTE]))>=Date()-30))  ORDER BY DateValue([LAST_UPD_DTE]);"
        pgbar1.Value = 30

        Dim adaRental As New OleDbDataAdapter(sql, VJDBConn)

        ' This is a plain DataSet, not the typed one, so Fill creates its own table from the
        ' query's columns (DateN, SumOfAMOUNT_PAID).
        Dim ds As DataSet = New DataSet()

        adaRental.Fill(ds)

        pgbar1.Value = 70

        ' The graph form is created before anyone knows whether there is data. Both branches below
        ' dispose of it or show it.
        Dim Graph As frmReports_Graph = New frmReports_Graph()

        ' GenerateGraph gets the title, the axis captions, a flag and the line graph type, and its
        ' Boolean result decides between showing the graph and the no-data message.
        If Graph.GenerateGraph("Total Contract Payments By Date - Last 30 Days", "Date", _
                               "Total Amount Generated", True, NETXP.Controls.GraphType.Lines, ds) Then

            pgbar1.Value = 100

            panelProgress.Visible = False

            pgbar1.Refresh()

            ' ShowDialog is modal, so this call does not return until the user closes the graph.
            Graph.ShowDialog()
        Else
            ' The form was never shown, so it is disposed here. In this path the bar is set to
            ' 100, not reset to 0 as the income-statement builders do.
            Graph.Dispose()
            pgbar1.Value = 100

            panelProgress.Visible = False

            pgbar1.Refresh()

            MessageBox.Show("No Data Found for your query", "Video Junky", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Entry point for every report name. The work runs on the UI thread, so the Refresh calls
    ''' force the label and bar to paint at once, before the long queries block the message loop.
    ''' </summary>
    Private Sub RunReport(ByVal Report As String)
        WaitCursor()
        Try

            pgbar1.Maximum = 100
            pgbar1.Value = 0
            lblBusyMsg.Text = "Loading Report: " & Report & " , Please Wait..."
            lblBusyMsg.Refresh()
            panelProgress.Visible = True
            pgbar1.Refresh()

            ' Nothing is dispatched unless DoesStoreInfoExist returns True.
            If (DoesStoreInfoExist()) Then
                ' UCase on both sides makes the match case-insensitive. Otherwise the text must
                ' match character for character, including spellings such as "Tranactions". A name
                ' that matches no case does nothing.
                Select Case UCase(Report)
                    Case UCase("All Customers")
                        Report_AllCustomers()
                    Case UCase("All Customers By Date Joined")
                        Report_AllCustByJoinDTE()
                    Case UCase("All In-Active Customers")
                        Report_AllInActiveCustomers()
                    Case UCase("Customers with Negative Balances")
                        Report_CustomersWithNegBalance()
                    Case UCase("All Customers With Authorized Renters")
                        Report_AuthRentersByCustomers()
                    Case UCase("Contract Payments By Customer")
                        Report_ContractPymentsByCustomer()
                    Case UCase("Contract Payments By Date")
                        Report_ContractPymentsByDate()
                    Case UCase("Balance Adjustments By Customer")
                        Report_BalanceAdjByCustomer()
                    ' This branch does not build the report. It opens frmFindCustomer as an MDI
                    ' child of MainForm with TransType "RunCustReport" and returns at once,
                    ' because Show is modeless. The panel is hidden first because nothing further
                    ' happens in this method.
                    Case UCase("All Fines By Customer")
                        WaitCursor()
                        Try
                            Dim FrmFindCust As New frmFindCustomer()

                            With FrmFindCust
                                .TransType = "RunCustReport"
                                .MdiParent = MainForm
                                ' The ReportType given to the picker, "All Fines By Selected
                                ' Customer", is not the same text as this case label. The two
                                ' strings are separate and must be changed independently.
                                .ReportType = "All Fines By Selected Customer"
                                pgbar1.Value = 0
                                panelProgress.Visible = False
                                pgbar1.Refresh()
                                .Show()
                            End With

                        Catch ex As Exception
                        End Try
                    ' Same picker pattern as the fines branch, with a ReportType identical to the
                    ' case label.
                    Case UCase("Items Rented By Customer")
                        WaitCursor()

                        Try
                            Dim FrmFindCust As New frmFindCustomer()

                            With FrmFindCust
                                .TransType = "RunCustReport"
                                .MdiParent = MainForm
                                .ReportType = "Items Rented By Customer"
                                pgbar1.Value = 0
                                panelProgress.Visible = False
                                pgbar1.Refresh()
                                .Show()
                            End With

                        Catch ex As Exception
                        End Try

                    Case UCase("Full Wish list report by Rental")
                        Report_FullWishlistReportByRental()
                    Case UCase("All Titles")
                        Report_AllTitels()
                    Case UCase("All Rentals")
                        Report_AllRentalItems()
                    Case UCase("All Rentals By Date Created")
                        Report_AllRentalItemsByDateCreated()
                    Case UCase("All Rentals By Category")
                        Report_AllRentalItemsByCategory()
                    Case UCase("All Rentals By Rental Number")
                        Report_AllRentalItemsByRentalNumber()
                    Case UCase("All Rentals By Last Modified Date/Time")
                        Report_AllRentalItemsByLast_UPD_DTE()
                    Case UCase("All Inactive Rentals")
                        Report_AllInActiveRentals()
                    Case UCase("All Rentals By Genre")
                        Report_AllRentalItemsByGentre()
                    Case UCase("All Out Rentals")
                        Report_AllOutRentals()
                    Case UCase("Rentals Due Today")
                        Report_AllRentalsDueToday()
                    Case UCase("Overdue Rentals")
                        Report_AllOverDueRentals()
                    Case UCase("Todays Open Reservations")
                        Report_TodaysOpenReservations()
                    Case UCase("All Open Reservations")
                        Report_AllReservations()
                    Case UCase("All Open Reservations By Date")
                        Report_AllReservationsByDate()
                    Case UCase("All Open Reservations By Customer")
                        Report_AllReservationsByCustomer()
                    Case UCase("All Closed Reservations by Date")
                        Report_AllCollectedReservationsByDate()
                    Case UCase("All Rental Tranactions")
                        Report_AllRentalTransactions()
                    Case UCase("Today's Rental Tranactions")
                        Report_TodaysRentalTransactions()
                    Case UCase("Yesterday's Rental Tranactions")
                        Report_YesterdaysRentalTransactions()
                    Case UCase("All Rental Tranactions By Date")
                        Report_AllRentalTransactionsbyDate()
                    Case UCase("All Rental Tranactions By Customer")
                        Report_AllRentalTransactionsbyCustomer()

                    ' The revenue builders called here and below run to completion before
                    ' RunReport returns, unlike the picker branches.
                    Case UCase("Total Profit By Title (Sorted By Title)")
                        Report_Revenue_TotalProfitByTitle()
                    Case UCase("Total Profit By Title (Sorted By Profit)")
                        Report_Revenue_TotalProfitByTitleSortedByProfit()
                    Case UCase("Total Profit by Rental Item(Sorted by Title)")
                        Report_Revenue_TotalProfitByRentalItemsSortedByTitle()
                    Case UCase("Total Profit by Rental Item(Sorted by Profit)")
                        Report_Revenue_TotalProfitByRentalItemsSortedByProfit()
                    Case UCase("Income Statement - Today")
                        Report_Revenue_IncomeStatementbyDate_Today()
                    Case UCase("Income Statement By Date - Last 30 Days")
                        Report_Revenue_IncomeStatementbyDate_Last30days()
                    Case UCase("Income Statement By Date - All")
                        Report_Revenue_IncomeStatementbyDate_All()
                    ' Opens the date-range selector modelessly as an MDI child, passing the report
                    ' name as ReportType. No TransType is set, unlike the customer picker. The
                    ' report is not run in this method.
                    Case UCase("Total Number Of Rentals By Date Rented")
                        WaitCursor()

                        Try
                            Dim FrmDateRange As New frmReportManager_DateRangeSelector()

                            With FrmDateRange
                                .MdiParent = MainForm
                                .ReportType = "Total Number Of Rentals By Date Rented"
                                pgbar1.Value = 0
                                panelProgress.Visible = False
                                pgbar1.Refresh()
                                .Show()
                            End With

                        Catch ex As Exception
                        End Try
                    ' Same date-range selector pattern, for product sales.
                    Case UCase("Total Product Sales By Date")
                        WaitCursor()

                        Try
                            Dim FrmDateRange As New frmReportManager_DateRangeSelector()

                            With FrmDateRange
                                .MdiParent = MainForm
                                .ReportType = "Total Product Sales By Date"
                                pgbar1.Value = 0
                                panelProgress.Visible = False
                                pgbar1.Refresh()
                                .Show()
                            End With

                        Catch ex As Exception
                        End Try
                    ' Same date-range selector pattern, for rental income.
                    Case UCase("Total Rental Income By Date Rented")
                        WaitCursor()

                        Try
                            Dim FrmDateRange As New frmReportManager_DateRangeSelector()

                            With FrmDateRange
                                .MdiParent = MainForm
                                .ReportType = "Total Rental Income By Date Rented"
                                pgbar1.Value = 0
                                panelProgress.Visible = False
                                pgbar1.Refresh()
                                .Show()
                            End With

                        Catch ex As Exception
                        End Try
                    ' This label names a 30-day window, and the builder's query covers today plus
                    ' the previous 30 calendar days.
                    Case UCase("Total Contract Payments By Date Paid - Last 30 Days")
                        Report_TotalContractPaymentsByDatePaid()

                End Select
            End If
        Catch ex As Exception
            ' Exceptions thrown by any directly called builder end up here and are passed to
            ' AppErrors with the context "Running Report" and this form's name.
            AppErrors(ex.Message, ex.Source.ToString, "Running Report", Me.Name.ToString)
        End Try
    End Sub

End Class
