Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Reservations Reports "

    ''' <summary>
    ''' Lists reservations whose status is exactly 'RESERVED', with store details for the
    ''' header, and shows an error box instead of a report when none match.
    ''' </summary>
    Private Sub Report_AllReservations()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        ' Fill adds to rows already in a table, so skipping these two clears can carry rows
        ' from an earlier run into the report.
        DS_AllVideoJunky1.vw_Reservations_All.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        ' The RIGHT JOINs keep every matching reservation even when its item or customer row
        ' is missing. TITLE, CUST_NAME and the other joined columns then come back as DBNull,
        ' which the report layout has to tolerate. The status literal must match the stored
        ' value exactly.
        strSQL = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIONS.TAGGED, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_RESERVATIONS.LAST_UPD_DTE, VJ_RESERVATIONS.LAST_UPD_PSN " & _
                 " FROM VJ_CUSTOMERS RIGHT JOIN (VJ_RENTAL_ITEMS RIGHT JOIN VJ_RESERVATIONS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RESERVATIONS.ITEM_ID) ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                 " WHERE VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED' "

        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_Reservations_All)

        'update progress bar
        pgbar1.Value = 60


        ' Only the reservations table is tested here, so an empty VJ_STORE_INFO still produces
        ' a report, just without store details. A row count is never negative, so this branch
        ' is the zero-rows case.
        If DS_AllVideoJunky1.vw_Reservations_All.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Reservations Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            ' The panel is hidden on both branches so it never stays on screen after either
            ' the message or the report.
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_Reservations_AllReservations
            ' The 30/60/80/100 steps assume the bar's range reaches 100, because setting Value
            ' outside Minimum to Maximum throws ArgumentOutOfRangeException.
            pgbar1.Value = 80
            ' The whole dataset goes to the report, which is why VJ_STORE_INFO is filled
            ' alongside the reservation rows. Any rental rows an earlier report left in
            ' vw_RentalTransactions go along too.
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100

            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()


            'call function with the RESERVATIONS_LIST parameter, which must be an IReportDocument Object
            'The RESERVATIONS_LIST report has no parameters so we dont want to showparamter form when program is shown. ie false
            ShowReport(rpt_, False)


        End If

    End Sub


    ''' <summary>
    ''' Runs the same query and checks as Report_AllReservations, and only the report class
    ''' differs. It passes True to ShowReport where Report_AllReservations passes False.
    ''' </summary>
    Private Sub Report_AllReservationsByDate()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_Reservations_All.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        ' The adapter and its connection are reused by swapping the command text, and the
        ' store query has already run, so changing the text does not touch VJ_STORE_INFO.
        ' There is no ORDER BY, so any ordering by date comes from the report layout, not the
        ' query.
        strSQL = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIONS.TAGGED, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_RESERVATIONS.LAST_UPD_DTE, VJ_RESERVATIONS.LAST_UPD_PSN " & _
                 " FROM VJ_CUSTOMERS RIGHT JOIN (VJ_RENTAL_ITEMS RIGHT JOIN VJ_RESERVATIONS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RESERVATIONS.ITEM_ID) ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                 " WHERE VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED' "

        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_Reservations_All)

        'update progress bar
        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_Reservations_All.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Reservations Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_Reservations_AllReservationsByDate
            pgbar1.Value = 80
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100


            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()

            'call function with the RESERVATIONS_LIST parameter, which must be an IReportDocument Object
            ShowReport(rpt_, True)

        End If

    End Sub


    ''' <summary>
    ''' Loads exactly the same rows as Report_AllReservationsByDate, so any grouping by customer
    ''' comes only from rpt_Reservations_AllReservationsByCustomer.
    ''' </summary>
    Private Sub Report_AllReservationsByCustomer()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_Reservations_All.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        strSQL = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIONS.TAGGED, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_RESERVATIONS.LAST_UPD_DTE, VJ_RESERVATIONS.LAST_UPD_PSN " & _
                 " FROM VJ_CUSTOMERS RIGHT JOIN (VJ_RENTAL_ITEMS RIGHT JOIN VJ_RESERVATIONS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RESERVATIONS.ITEM_ID) ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                 " WHERE VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED' "


        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_Reservations_All)

        'update progress bar
        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_Reservations_All.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Reservations Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_Reservations_AllReservationsByCustomer
            pgbar1.Value = 80
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100


            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()

            'call function with the RESERVATIONS_LIST parameter, which must be an IReportDocument Object
            ShowReport(rpt_, True)

        End If

    End Sub

    ''' <summary>
    ''' Matches the reservation reports above except for the 'COLLECTED' filter, and the
    ''' empty-result message still reads "No Reservations Found!".
    ''' </summary>
    Private Sub Report_AllCollectedReservationsByDate()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_Reservations_All.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        ' Each reservation report carries its own copy of this query, so editing the columns
        ' or joins here changes only this report.
        strSQL = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIONS.TAGGED, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_RESERVATIONS.LAST_UPD_DTE, VJ_RESERVATIONS.LAST_UPD_PSN " & _
                 " FROM VJ_CUSTOMERS RIGHT JOIN (VJ_RENTAL_ITEMS RIGHT JOIN VJ_RESERVATIONS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RESERVATIONS.ITEM_ID) ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                 " WHERE VJ_RESERVATIONS.RESERVE_STATUS = 'COLLECTED' "

        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_Reservations_All)

        'update progress bar
        pgbar1.Value = 60


        If DS_AllVideoJunky1.vw_Reservations_All.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Reservations Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_Reservations_AllCollectedReservationsByDate
            pgbar1.Value = 80
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100

            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()


            'call function with the RESERVATIONS_LIST parameter, which must be an IReportDocument Object
            ShowReport(rpt_, True)

        End If

    End Sub



#End Region

#Region " Rental Transactions Reports "

    ''' <summary>
    ''' Lists every rental transaction item with its header, customer, item and category, and
    ''' applies no date filter.
    ''' </summary>
    Private Sub Report_AllRentalTransactions()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalTransactions.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        ' The query returns one row per VJ_RENTAL_TRANS_ITEMS row, so header columns such as
        ' TAX_AMT and TOTAL_AMOUNT repeat on each item's row. For example, a transaction with
        ' 3 items yields 3 rows carrying the same TOTAL_AMOUNT, and summing that column counts
        ' it 3 times. All joins are INNER, so an item line whose customer, rental item, item
        ' header or category row is missing is dropped.
        strSQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, VJ_RENTAL_TRANS_ITEMS.LATE_FEE, VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                 " FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF=VJ_CUSTOMERS.CUST_REF) INNER JOIN ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID=VJ_RENTAL_CATEGORIES.CATEGORY_ID) INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID=VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID=VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID "

        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_RentalTransactions)

        'update progress bar
        pgbar1.Value = 60

        ' An exception from either Fill above is not caught in this method, and it leaves the
        ' panel visible at its last progress value.
        If DS_AllVideoJunky1.vw_RentalTransactions.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Rental Transactions Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_RentalTrans_AllTransactions
            pgbar1.Value = 80
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100

            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()

            'call function with the report document, which must be an IReportDocument Object
            ShowReport(rpt_, True)

        End If

    End Sub

    ''' <summary>
    ''' Works like Report_AllRentalTransactions, with rows limited to those whose RENTED_DTE is
    ''' today.
    ''' </summary>
    Private Sub Report_TodaysRentalTransactions()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalTransactions.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        ' Date() returns the current date with no time part, so this equality matches only
        ' RENTED_DTE values stored without a time of day. A value saved with a time after
        ' midnight on the same day would not match.
        strSQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, VJ_RENTAL_TRANS_ITEMS.LATE_FEE, VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                 " FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF=VJ_CUSTOMERS.CUST_REF) INNER JOIN ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID=VJ_RENTAL_CATEGORIES.CATEGORY_ID) INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID=VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID=VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                 " WHERE ( VJ_RENTAL_TRANS_HEADER.RENTED_DTE = Date() )"

        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_RentalTransactions)

        'update progress bar
        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_RentalTransactions.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Rental Transactions Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_RentalTrans_TodaysTransactions
            pgbar1.Value = 80
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100


            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()

            'call function with the report document, which must be an IReportDocument Object
            ShowReport(rpt_, True)

        End If

    End Sub

    ''' <summary>
    ''' Works like Report_TodaysRentalTransactions, but for the previous day.
    ''' </summary>
    Private Sub Report_YesterdaysRentalTransactions()

        'clear datasets
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalTransactions.Clear()

        'Define SelectCommand with the Command's required parameters
        Dim strSQL As String = "SELECT * FROM VJ_STORE_INFO"

        'Create a DataAdapter object using an SQL string and a DBConnection
        Dim da_store_info As New OleDbDataAdapter(strSQL, SubMain.VJDBConn)

        'Load Config Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)

        'update progress bar
        pgbar1.Value = 30

        ' Date()-1 is date arithmetic, so on the first day of a month or year it yields the
        ' last day of the previous one. The same no-time-part rule as Date() applies.
        strSQL = "SELECT VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID, VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_ITEMS.RENTL_PRICE, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RETURN_DTE, VJ_RENTAL_TRANS_ITEMS.LATE_FEE, VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.TAX_AMT, VJ_RENTAL_TRANS_HEADER.TOTAL_AMOUNT, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                 " FROM (VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF=VJ_CUSTOMERS.CUST_REF) INNER JOIN ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID=VJ_RENTAL_CATEGORIES.CATEGORY_ID) INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID=VJ_RENTAL_ITEMS.ITEM_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID=VJ_RENTAL_ITEMS.RENTL_ID) ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID=VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID " & _
                 " WHERE ( VJ_RENTAL_TRANS_HEADER.RENTED_DTE = Date()-1 )"

        'assign new command text
        da_store_info.SelectCommand.CommandText = strSQL

        'Load Transaction Query results into table
        da_store_info.Fill(DS_AllVideoJunky1.vw_RentalTransactions)

        'update progress bar
        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_RentalTransactions.Rows.Count <= 0 Then

            'display error messge
            MessageBox.Show("No Rental Transactions Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            'reset everything
            pgbar1.Value = 0
            panelProgress.Visible = False
            pgbar1.Refresh()

        Else

            'declare report documnet variable
            Dim rpt_ As New rpt_RentalTrans_YesterdaysTransactions
            pgbar1.Value = 80
            rpt_.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100

            'Hide then panel
            panelProgress.Visible = False
            pgbar1.Refresh()

            'call function with the report document, which must be an IReportDocument Object
            ShowReport(rpt_, True)

        End If

    End Sub

#End Region

End Class
