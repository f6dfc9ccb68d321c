' Each report routine here builds a Crystal report from the form's shared typed dataset
' DS_AllVideoJunky1 in the same order. It clears the store-info table and one view table, fills
' store info, then reuses the same OleDb adapter with new SQL to fill the view. If that view has
' rows, it binds the whole dataset to a new report object and passes it to ShowReport; otherwise
' it shows a message. The rental-item reports fill vw_RentalItems, the out, overdue and due-today
' reports fill vw_OutRentals, and the reservation report fills vw_Reservations_All. pgbar1 steps
' through 30, 60, 80 and 100 as the stages finish, and panelProgress is hidden on both the report
' and empty paths.
Imports Video_Junky_Payments.CLS_PAYMENTS_ROUTINES
Imports Video_Junky_Appointments
Imports Video_Junky_PDQ
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Video_Junky_Globals.SubMain
Imports Video_Junky_SMS
Imports Video_Junky_Emails
Imports System.ComponentModel
Imports Video_Junky_SMS.cls_SMSMessagesDB
Imports Video_Junky_SMS.cls_SMSMessagesDB.Username_Password_Validation

Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "AllRENTAL REPORTS"

    ''' <summary>
    ''' Lists every rental title header with its category and copies, then shows them through
    ''' rpt_Rentals_AllRentalsByLastUPDDTE. Its data steps match Report_AllRentalItemsByGentre
    ''' exactly; only the report class it binds differs.
    ''' </summary>
    Private Sub Report_AllRentalItemsByLast_UPD_DTE()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        ' Clearing is needed because Fill adds rows to what the table already holds, so rows from
        ' an earlier report run would otherwise appear again. Only the two tables this routine
        ' uses are cleared; other view tables in the dataset keep whatever they last held.
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        ' A single adapter serves both queries: it is built with the store-info SQL and later has
        ' its command text replaced. Fill opens VJDBConn itself when the connection is closed and
        ' returns it to that state afterwards.
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        ' Store info is loaded before the main query so the dataset bound below carries both
        ' tables at once.
        pgbar1.Value = 30

        ' The inner join keeps only headers whose CATEGORY_ID matches a category. The left outer
        ' join then keeps such a header even when it has no copies, giving one row with null item
        ' columns. For example, a header with 3 copies gives 3 rows, while a header with 0 copies
        ' still gives 1 row.
        queryString = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
                     " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
                     " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
                     " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
                     " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
                     " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
                     " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
                     " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) "
        ' Only the command text is swapped, so the adapter keeps the same connection for the
        ' second Fill.
        daStoreInfo.SelectCommand.CommandText = queryString
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        ' The empty check looks only at the view table. Because of the outer join, a single header
        ' with no copies is enough to pass it.
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            Dim rpt_Rentals_AllRentalsByLastUPDDTE As New rpt_Rentals_AllRentalsByLastUPDDTE
            pgbar1.Value = 80
            ' SetDataSource receives the whole dataset rather than one table, so the report can
            ' read both VJ_STORE_INFO and vw_RentalItems.
            rpt_Rentals_AllRentalsByLastUPDDTE.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ' This routine and the by-genre routine pass True as the second argument to
            ' ShowReport; the filtered rental and reservation reports pass False.
            ShowReport(rpt_Rentals_AllRentalsByLastUPDDTE, True)
        Else
            ' On the empty path the bar is reset to 0 instead of 100 before the panel is hidden.
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Lists copies whose ITEM_STATUS is false and shows them through
    ''' rpt_Rentals_AllInActiveRentals. It fills the same tables as the unfiltered item reports.
    ''' </summary>
    Private Sub Report_AllInActiveRentals()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        ' The WHERE clause acts on the outer-joined item columns. A header with no copies has a
        ' null ITEM_STATUS, which does not equal FALSE, so such headers drop out and only real
        ' inactive copies remain.
        queryString = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
                     " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
                     " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
                     " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
                     " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
                     " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
                     " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
                     " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) " & _
                     " WHERE VJ_RENTAL_ITEMS.ITEM_STATUS = FALSE"
        daStoreInfo.SelectCommand.CommandText = queryString
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        ' The check counts only the filtered rows, so the message also appears when copies exist
        ' but none of them is inactive.
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            Dim rpt_Rentals_AllInActiveRentals As New rpt_Rentals_AllInActiveRentals
            pgbar1.Value = 80
            rpt_Rentals_AllInActiveRentals.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ShowReport(rpt_Rentals_AllInActiveRentals, False)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Fills vw_RentalItems with the same unfiltered header, category and copy join as
    ''' Report_AllRentalItemsByLast_UPD_DTE, then binds rpt_Rentals_AllRentalsByGenre instead.
    ''' </summary>
    Private Sub Report_AllRentalItemsByGentre()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_RentalItems.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        queryString = "SELECT     VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, " & _
                     " VJ_RENTAL_ITEMS.ITEM_COST, VJ_RENTAL_ITEMS.TOTAL_INCOME, VJ_RENTAL_ITEMS.ITEM_STATUS, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, " & _
                     " VJ_RENTAL_ITEMS.INACTIVE_REASON, VJ_RENTAL_ITEMS.ITEM_ID, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY, " & _
                     " VJ_RENTAL_CATEGORIES.CATEGORY_ID, VJ_RENTAL_ITEM_HEADER.CREATED_DTE, VJ_RENTAL_ITEM_HEADER.LAST_UPD_PSN, " & _
                     " VJ_RENTAL_ITEM_HEADER.LAST_UPD_DTE, VJ_RENTAL_ITEM_HEADER.GENRE, VJ_RENTAL_ITEM_HEADER.REL_YEAR, " & _
                     " VJ_RENTAL_ITEM_HEADER.RUNTIME, VJ_RENTAL_ITEM_HEADER.DIRECTOR " & _
                     " FROM ((VJ_RENTAL_ITEM_HEADER INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID) LEFT OUTER JOIN " & _
                     " VJ_RENTAL_ITEMS ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) "
        daStoreInfo.SelectCommand.CommandText = queryString
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_RentalItems)
        pgbar1.Value = 60

        ' Here too, a header with no copies counts as a row and lets the report open.
        If DS_AllVideoJunky1.vw_RentalItems.Rows.Count > 0 Then
            Dim rpt_Rentals_AllRentalsByGenre As New rpt_Rentals_AllRentalsByGenre
            pgbar1.Value = 80
            rpt_Rentals_AllRentalsByGenre.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ShowReport(rpt_Rentals_AllRentalsByGenre, True)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Lists every rental transaction line whose status is 'OUT', together with the customer and
    ''' category. The result goes into vw_OutRentals for rpt_Rentals_AllOutRentals.
    ''' </summary>
    Private Sub Report_AllOutRentals()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_OutRentals.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        ' Every join here is an inner join, so a line appears only if its transaction header,
        ' customer, item, item header and category all match. The filter uses the status on the
        ' transaction line (VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS); ITEM_RENTL_STATUS on the item is
        ' selected but not tested.
        queryString = "SELECT VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.TITLE, " & _
                      "VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
                      "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
                      "VJ_RENTAL_TRANS_HEADER.RETURN_REMARKS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_CUSTOMERS.CUST_ID_NO, " & _
                      "VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                      " FROM (VJ_RENTAL_ITEM_HEADER INNER JOIN ((VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) " & _
                      "INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) " & _
                      "ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) " & _
                      "INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID " & _
                      " WHERE ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' )"
        daStoreInfo.SelectCommand.CommandText = queryString
        ' The overdue and due-today routines fill this same table with narrower filters, so the
        ' Clear above is what keeps their results from mixing.
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_OutRentals)
        pgbar1.Value = 60

        ' One row is one rented item, not one transaction, so a transaction with two items still
        ' out counts twice.
        If DS_AllVideoJunky1.vw_OutRentals.Rows.Count > 0 Then
            Dim rpt_Rentals_AllOutRentals As New rpt_Rentals_AllOutRentals
            pgbar1.Value = 80
            rpt_Rentals_AllOutRentals.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ShowReport(rpt_Rentals_AllOutRentals, False)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Same query and table as Report_AllOutRentals, narrowed to lines whose due date is before
    ''' today, and shown through rpt_Rentals_AllOverDueRentals.
    ''' </summary>
    Private Sub Report_AllOverDueRentals()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_OutRentals.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        ' Date() is worked out by the database engine, not in VB, so "today" is the date where the
        ' database runs. Due dates on or after today are excluded. For example, with today being
        ' the 11th, an item due on the 10th is listed, while an item due on the 11th goes to the
        ' due-today report instead.
        queryString = "SELECT VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.TITLE, " & _
                      "VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
                      "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
                      "VJ_RENTAL_TRANS_HEADER.RETURN_REMARKS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_CUSTOMERS.CUST_ID_NO, " & _
                      "VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                      " FROM (VJ_RENTAL_ITEM_HEADER INNER JOIN ((VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) " & _
                      "INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) " & _
                      "ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) " & _
                      "INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID " & _
                      " WHERE ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE < Date() )"
        daStoreInfo.SelectCommand.CommandText = queryString
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_OutRentals)
        pgbar1.Value = 60

        ' With no overdue lines the user gets the same "No Rentals Found!" message as the other
        ' rental reports.
        If DS_AllVideoJunky1.vw_OutRentals.Rows.Count > 0 Then
            Dim rpt_Rentals_AllOverDueRentals As New rpt_Rentals_AllOverDueRentals
            pgbar1.Value = 80
            rpt_Rentals_AllOverDueRentals.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ShowReport(rpt_Rentals_AllOverDueRentals, False)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Same query and table as Report_AllOutRentals, narrowed to lines due exactly today, and shown
    ''' through rpt_Rentals_AllRentalsDueToday.
    ''' </summary>
    Private Sub Report_AllRentalsDueToday()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_OutRentals.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        ' The equality test against Date() matches only due dates stored as that calendar day with
        ' no time part. Together with the overdue report's strict less-than, each 'OUT' line due
        ' on or before today falls into exactly one of the two reports.
        queryString = "SELECT VJ_RENTAL_TRANS_ITEMS.ITEM_ID, VJ_RENTAL_ITEMS.ITEM_REF, VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.TITLE, " & _
                      "VJ_RENTAL_ITEMS.RENTL_ID, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS, VJ_RENTAL_TRANS_HEADER.RENTED_DTE, " & _
                      "VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE, VJ_RENTAL_TRANS_HEADER.PAYMENT_TYPE, VJ_RENTAL_TRANS_HEADER.LAST_UPD_PSN, VJ_RENTAL_TRANS_HEADER.LAST_UPD_DTE, " & _
                      "VJ_RENTAL_TRANS_HEADER.RETURN_REMARKS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, VJ_RENTAL_TRANS_HEADER.CUST_REF, VJ_CUSTOMERS.CUST_ID_NO, " & _
                      "VJ_CUSTOMERS.CUST_ADDRESS, VJ_CUSTOMERS.CUST_CELL_TEL, VJ_CUSTOMERS.CUST_HOME_TEL, VJ_RENTAL_CATEGORIES.RENTL_CATEGORY " & _
                      " FROM (VJ_RENTAL_ITEM_HEADER INNER JOIN ((VJ_RENTAL_TRANS_HEADER INNER JOIN VJ_CUSTOMERS ON VJ_RENTAL_TRANS_HEADER.CUST_REF = VJ_CUSTOMERS.CUST_REF) " & _
                      "INNER JOIN (VJ_RENTAL_TRANS_ITEMS INNER JOIN VJ_RENTAL_ITEMS ON VJ_RENTAL_TRANS_ITEMS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID) " & _
                      "ON VJ_RENTAL_TRANS_HEADER.RENTL_TRANS_ID = VJ_RENTAL_TRANS_ITEMS.RENTAL_TRANS_ID) ON VJ_RENTAL_ITEM_HEADER.RENTL_ID = VJ_RENTAL_ITEMS.RENTL_ID) " & _
                      "INNER JOIN VJ_RENTAL_CATEGORIES ON VJ_RENTAL_ITEM_HEADER.CATEGORY_ID = VJ_RENTAL_CATEGORIES.CATEGORY_ID " & _
                      " WHERE ( VJ_RENTAL_TRANS_ITEMS.RENTL_STATUS = 'OUT' ) AND ( VJ_RENTAL_TRANS_ITEMS.RENTL_DUE_DTE = Date() )"
        daStoreInfo.SelectCommand.CommandText = queryString
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_OutRentals)
        pgbar1.Value = 60

        If DS_AllVideoJunky1.vw_OutRentals.Rows.Count > 0 Then
            Dim rpt_Rentals_AllRentalsDueToday As New rpt_Rentals_AllRentalsDueToday
            pgbar1.Value = 80
            rpt_Rentals_AllRentalsDueToday.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ShowReport(rpt_Rentals_AllRentalsDueToday, False)
        Else
            MessageBox.Show("No Rentals Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

#End Region

#Region "RESERVATION REPORTS"

    ''' <summary>
    ''' Lists reservations with status 'RESERVED' dated today, filling vw_Reservations_All for
    ''' rpt_Reservations_TodaysOpenReservationsByCustomer.
    ''' </summary>
    Private Sub Report_TodaysOpenReservations()
        Dim queryString As String

        'BUILD DATASET
        DS_AllVideoJunky1.VJ_STORE_INFO.Clear()
        DS_AllVideoJunky1.vw_Reservations_All.Clear()
        queryString = "SELECT * FROM VJ_STORE_INFO"
        Dim daStoreInfo As New OleDb.OleDbDataAdapter(queryString, VJDBConn)
        daStoreInfo.Fill(DS_AllVideoJunky1.VJ_STORE_INFO)
        pgbar1.Value = 30

        ' The right joins keep every reservation even when its ITEM_ID or CUST_REF has no matching
        ' item or customer; those columns then come back null instead of dropping the row. Both
        ' filters test only reservation columns, so the joins cannot remove rows.
        queryString = "SELECT VJ_RESERVATIONS.ITEM_ID, VJ_RESERVATIONS.CUST_REF, VJ_RESERVATIONS.RESERVE_DTE, " & _
                      "VJ_RESERVATIONS.RESERVE_STATUS, VJ_RESERVATIONS.TAGGED, VJ_RENTAL_ITEMS.TITLE, VJ_RENTAL_ITEMS.ITEM_REF, " & _
                      "VJ_RENTAL_ITEMS.ITEM_TYPE, VJ_RENTAL_ITEMS.ITEM_RENTL_STATUS, VJ_CUSTOMERS.CUST_NAME, VJ_CUSTOMERS.CUST_SURNAME, " & _
                      "VJ_CUSTOMERS.CUST_ID_NO, VJ_CUSTOMERS.CUST_ADDRESS, VJ_RESERVATIONS.LAST_UPD_DTE, VJ_RESERVATIONS.LAST_UPD_PSN " & _
                      " FROM VJ_CUSTOMERS RIGHT JOIN (VJ_RENTAL_ITEMS RIGHT JOIN VJ_RESERVATIONS ON VJ_RENTAL_ITEMS.ITEM_ID = VJ_RESERVATIONS.ITEM_ID) ON VJ_CUSTOMERS.CUST_REF = VJ_RESERVATIONS.CUST_REF " & _
                      " WHERE (VJ_RESERVATIONS.RESERVE_STATUS = 'RESERVED') AND ( VJ_RESERVATIONS.RESERVE_DTE = Date() )"
        ' As in the rental routines, the adapter created for store info is reused with the
        ' reservation SQL.
        daStoreInfo.SelectCommand.CommandText = queryString
        daStoreInfo.Fill(DS_AllVideoJunky1.vw_Reservations_All)
        pgbar1.Value = 60

        ' A reservation with a missing item or customer still counts toward this check.
        If DS_AllVideoJunky1.vw_Reservations_All.Rows.Count > 0 Then
            Dim rpt_Reservations_TodaysOpenReservationsByCustomer As New rpt_Reservations_TodaysOpenReservationsByCustomer
            pgbar1.Value = 80
            rpt_Reservations_TodaysOpenReservationsByCustomer.SetDataSource(DS_AllVideoJunky1)
            pgbar1.Value = 100 : panelProgress.Visible = False : pgbar1.Refresh()
            ShowReport(rpt_Reservations_TodaysOpenReservationsByCustomer, False)
        Else
            ' The wording of the message differs from the rental reports, but the progress reset
            ' and panel hiding are the same.
            MessageBox.Show("No Reservations Found!", "Video Junky: Report Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            pgbar1.Value = 0 : panelProgress.Visible = False : pgbar1.Refresh()
        End If

    End Sub

#End Region

End Class
